''' <summary>
''' This is a landscape report of rooms grouped by building, with building subtotals and grand
''' totals.
''' </summary>
Public Class rptAcademicTimeBlockUtilization
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Holds the description of the last detail row, and is cleared when a building group starts.
    ''' </summary>
    Dim strRoomDescription As String
    ''' <summary>
    ''' The same string serves as the ReportName property and as the page header title.
    ''' </summary>
    Dim strReportName As String = "Academic Class Meeting Utilization"

    ''' <summary>
    ''' No setter exists, so the title shown by PageHeader_Format can change only by editing the
    ''' field's initial value.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Write-only. The value goes straight into the page header box, so set it before the report
    ''' runs.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(value As String)
            txtReportComment.Value = value
        End Set
    End Property

#Region " Report Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates every control, so ReportComment can be set only after
    ''' construction has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Designer components are released only on an explicit Dispose (disposing True), but the base
    ''' report is always disposed.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not Components Is Nothing Then
                Components.Dispose()
            End If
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptAcademicTimeBlockUtilization))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookedTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.txtUtilization = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
        Me.CategoryGroupDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalBookedTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalTotalTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtTotalUtilization = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.txtGrandTotalBookedTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalTimeBlocks = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalUtilization = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookedTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookedTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTotalTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalBookedTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalTimeBlocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomDescription, Me.Label5, Me.lblRoom, Me.Line10, Me.Label1, Me.Label2, Me.txtReportComment})
        Me.PageHeader.Height = 1.114583!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Scheduling Group"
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
        Me.lblReportTitle.Text = "Academic Class Meeting Utilization"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblRoomDescription
        '
        Me.lblRoomDescription.Height = 0.1875!
        Me.lblRoomDescription.HyperLink = Nothing
        Me.lblRoomDescription.Left = 2.687!
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoomDescription.Text = "Description"
        Me.lblRoomDescription.Top = 0.854!
        Me.lblRoomDescription.Width = 2.375!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.187!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label5.Text = "No. Bookings"
        Me.Label5.Top = 0.854!
        Me.Label5.Width = 1.0!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 0.062!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblRoom.Text = "Room"
        Me.lblRoom.Top = 0.854!
        Me.lblRoom.Width = 2.375!
        '
        'Line10
        '
        Me.Line10.Height = 0.0!
        Me.Line10.Left = 0.062!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 1.062333!
        Me.Line10.Width = 9.875!
        Me.Line10.X1 = 0.062!
        Me.Line10.X2 = 9.937!
        Me.Line10.Y1 = 1.062333!
        Me.Line10.Y2 = 1.062333!
        '
        'Label1
        '
        Me.Label1.Height = 0.3335!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 6.312!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Target No. Class Meetings"
        Me.Label1.Top = 0.708!
        Me.Label1.Width = 1.052001!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 7.437!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label2.Text = "% Utilization"
        Me.Label2.Top = 0.854!
        Me.Label2.Width = 1.0!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35!
        Me.txtReportComment.Width = 6.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtBookedTimeBlocks, Me.txtRoom, Me.txtTotalTimeBlocks, Me.txtUtilization})
        Me.Detail.Height = 0.21875!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "RoomDescription"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 2.6875!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "ddo-char-set: 0"
        Me.txtDescription.Text = "RoomDescription"
        Me.txtDescription.Top = 0.0!
        Me.txtDescription.Width = 2.375!
        '
        'txtBookedTimeBlocks
        '
        Me.txtBookedTimeBlocks.DataField = "BookedTimeBlocks"
        Me.txtBookedTimeBlocks.Height = 0.188!
        Me.txtBookedTimeBlocks.Left = 5.1875!
        Me.txtBookedTimeBlocks.Name = "txtBookedTimeBlocks"
        Me.txtBookedTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtBookedTimeBlocks.Text = "BookedTimeBlocks"
        Me.txtBookedTimeBlocks.Top = 0.0!
        Me.txtBookedTimeBlocks.Width = 1.0!
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Height = 0.1875!
        Me.txtRoom.Left = 0.04166674!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "ddo-char-set: 0"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0.0!
        Me.txtRoom.Width = 2.375!
        '
        'txtTotalTimeBlocks
        '
        Me.txtTotalTimeBlocks.DataField = "TotalTimeBlocks"
        Me.txtTotalTimeBlocks.Height = 0.188!
        Me.txtTotalTimeBlocks.Left = 6.3125!
        Me.txtTotalTimeBlocks.Name = "txtTotalTimeBlocks"
        Me.txtTotalTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalTimeBlocks.Text = "TotalTimeBlocks"
        Me.txtTotalTimeBlocks.Top = 0.0!
        Me.txtTotalTimeBlocks.Width = 1.051999!
        '
        'txtUtilization
        '
        Me.txtUtilization.DataField = "Utilization"
        Me.txtUtilization.Height = 0.188!
        Me.txtUtilization.Left = 7.4375!
        Me.txtUtilization.Name = "txtUtilization"
        Me.txtUtilization.Style = "text-align: right; ddo-char-set: 0"
        Me.txtUtilization.Text = "Utilization"
        Me.txtUtilization.Top = 0.0!
        Me.txtUtilization.Width = 1.0!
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
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CategoryGroupDescription})
        Me.ghBuilding.DataField = "BuildingDescription"
        Me.ghBuilding.Height = 0.3534722!
        Me.ghBuilding.Name = "ghBuilding"
        '
        'CategoryGroupDescription
        '
        Me.CategoryGroupDescription.DataField = "BuildingDescription"
        Me.CategoryGroupDescription.Height = 0.25!
        Me.CategoryGroupDescription.Left = 0.0625!
        Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
        Me.CategoryGroupDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.CategoryGroupDescription.Text = "BuildingDescription"
        Me.CategoryGroupDescription.Top = 0.0!
        Me.CategoryGroupDescription.Width = 3.3125!
        '
        'gfBuilding
        '
        Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBookedTimeBlocks, Me.txtTotalTotalTimeBlocks, Me.Label3, Me.Line1, Me.Line2, Me.txtTotalUtilization, Me.Line4})
        Me.gfBuilding.Height = 0.3333333!
        Me.gfBuilding.Name = "gfBuilding"
        '
        'txtTotalBookedTimeBlocks
        '
        Me.txtTotalBookedTimeBlocks.DataField = "BookedTimeBlocks"
        Me.txtTotalBookedTimeBlocks.Height = 0.188!
        Me.txtTotalBookedTimeBlocks.Left = 5.187!
        Me.txtTotalBookedTimeBlocks.Name = "txtTotalBookedTimeBlocks"
        Me.txtTotalBookedTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalBookedTimeBlocks.SummaryGroup = "ghBuilding"
        Me.txtTotalBookedTimeBlocks.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalBookedTimeBlocks.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalBookedTimeBlocks.Text = "BookedTimeBlocks"
        Me.txtTotalBookedTimeBlocks.Top = 0.07300001!
        Me.txtTotalBookedTimeBlocks.Width = 1.0!
        '
        'txtTotalTotalTimeBlocks
        '
        Me.txtTotalTotalTimeBlocks.DataField = "TotalTimeBlocks"
        Me.txtTotalTotalTimeBlocks.Height = 0.188!
        Me.txtTotalTotalTimeBlocks.Left = 6.312!
        Me.txtTotalTotalTimeBlocks.Name = "txtTotalTotalTimeBlocks"
        Me.txtTotalTotalTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalTotalTimeBlocks.SummaryGroup = "ghBuilding"
        Me.txtTotalTotalTimeBlocks.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalTotalTimeBlocks.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalTotalTimeBlocks.Text = "TotalTimeBlocks"
        Me.txtTotalTotalTimeBlocks.Top = 0.07300001!
        Me.txtTotalTotalTimeBlocks.Width = 1.051999!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.062!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: normal; text-align: right; ddo-char-set: 0"
        Me.Label3.Text = "Total"
        Me.Label3.Top = 0.07300001!
        Me.Label3.Width = 1.0!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 5.187!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.033!
        Me.Line1.Width = 1.0!
        Me.Line1.X1 = 5.187!
        Me.Line1.X2 = 6.187!
        Me.Line1.Y1 = 0.033!
        Me.Line1.Y2 = 0.033!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 6.312!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.033!
        Me.Line2.Width = 1.052001!
        Me.Line2.X1 = 6.312!
        Me.Line2.X2 = 7.364!
        Me.Line2.Y1 = 0.033!
        Me.Line2.Y2 = 0.033!
        '
        'txtTotalUtilization
        '
        Me.txtTotalUtilization.Height = 0.188!
        Me.txtTotalUtilization.Left = 7.437!
        Me.txtTotalUtilization.Name = "txtTotalUtilization"
        Me.txtTotalUtilization.Style = "text-align: right; ddo-char-set: 0"
        Me.txtTotalUtilization.Text = "100.00"
        Me.txtTotalUtilization.Top = 0.07300001!
        Me.txtTotalUtilization.Width = 1.0!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 7.437!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.033!
        Me.Line4.Width = 1.0!
        Me.Line4.X1 = 7.437!
        Me.Line4.X2 = 8.437!
        Me.Line4.Y1 = 0.033!
        Me.Line4.Y2 = 0.033!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalBookedTimeBlocks, Me.txtGrandTotalTimeBlocks, Me.Label4, Me.Line5, Me.Line6, Me.txtGrandTotalUtilization, Me.Line7})
        Me.ReportFooter1.Height = 0.25!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'txtGrandTotalBookedTimeBlocks
        '
        Me.txtGrandTotalBookedTimeBlocks.DataField = "BookedTimeBlocks"
        Me.txtGrandTotalBookedTimeBlocks.Height = 0.188!
        Me.txtGrandTotalBookedTimeBlocks.Left = 5.187!
        Me.txtGrandTotalBookedTimeBlocks.Name = "txtGrandTotalBookedTimeBlocks"
        Me.txtGrandTotalBookedTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtGrandTotalBookedTimeBlocks.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalBookedTimeBlocks.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalBookedTimeBlocks.Text = "BookedTimeBlocks"
        Me.txtGrandTotalBookedTimeBlocks.Top = 0.04!
        Me.txtGrandTotalBookedTimeBlocks.Width = 1.0!
        '
        'txtGrandTotalTimeBlocks
        '
        Me.txtGrandTotalTimeBlocks.DataField = "TotalTimeBlocks"
        Me.txtGrandTotalTimeBlocks.Height = 0.188!
        Me.txtGrandTotalTimeBlocks.Left = 6.312001!
        Me.txtGrandTotalTimeBlocks.Name = "txtGrandTotalTimeBlocks"
        Me.txtGrandTotalTimeBlocks.Style = "text-align: right; ddo-char-set: 0"
        Me.txtGrandTotalTimeBlocks.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalTimeBlocks.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalTimeBlocks.Text = "TotalTimeBlocks"
        Me.txtGrandTotalTimeBlocks.Top = 0.04!
        Me.txtGrandTotalTimeBlocks.Width = 1.051999!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.062!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: normal; text-align: right; ddo-char-set: 0"
        Me.Label4.Text = "Grand Total"
        Me.Label4.Top = 0.04!
        Me.Label4.Width = 1.0!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 5.187!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.0!
        Me.Line5.Width = 1.000001!
        Me.Line5.X1 = 5.187!
        Me.Line5.X2 = 6.187001!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.0!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 6.312001!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0!
        Me.Line6.Width = 1.052001!
        Me.Line6.X1 = 6.312001!
        Me.Line6.X2 = 7.364002!
        Me.Line6.Y1 = 0.0!
        Me.Line6.Y2 = 0.0!
        '
        'txtGrandTotalUtilization
        '
        Me.txtGrandTotalUtilization.Height = 0.188!
        Me.txtGrandTotalUtilization.Left = 7.437!
        Me.txtGrandTotalUtilization.Name = "txtGrandTotalUtilization"
        Me.txtGrandTotalUtilization.Style = "text-align: right; ddo-char-set: 0"
        Me.txtGrandTotalUtilization.Text = "100.00"
        Me.txtGrandTotalUtilization.Top = 0.04!
        Me.txtGrandTotalUtilization.Width = 1.0!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 7.437!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 1.0!
        Me.Line7.X1 = 7.437!
        Me.Line7.X2 = 8.437!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.0!
        '
        'rptAcademicTimeBlockUtilization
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
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookedTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookedTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTotalTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalBookedTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalTimeBlocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The group header breaks whenever BuildingDescription changes between consecutive rows, so
    ''' rows must arrive sorted by building for each building to form one group.
    ''' </summary>
    Friend WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookedTimeBlocks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Bound to the same BuildingDescription field as the group break, so the heading shows the
    ''' building whose rows follow.
    ''' </summary>
    Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTotalTimeBlocks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtUtilization As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The SummaryGroup and Group running settings make this sum restart at each building header,
    ''' so the footer shows that building's bookings only.
    ''' </summary>
    Private WithEvents txtTotalBookedTimeBlocks As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalTotalTimeBlocks As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' This box has no DataField, and its designer text is only a placeholder until
    ''' gfBuilding_Format writes the computed ratio.
    ''' </summary>
    Private WithEvents txtTotalUtilization As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' The GrandTotal type with All running sums BookedTimeBlocks over every row, ignoring building
    ''' breaks.
    ''' </summary>
    Private WithEvents txtGrandTotalBookedTimeBlocks As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandTotalTimeBlocks As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents txtGrandTotalUtilization As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
#End Region

#Region " Private Methods "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' These values replace the designer text on every page, so the names come from the
            ' current settings.
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strReportName
            Me.lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            ' The heading is built from the room setting, so a setting of "Lab" prints "Lab
            ' Description" above the description column.
            Me.lblRoomDescription.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Description"

        Catch ex As Exception
            ' An exception in these assignments goes to the shared ErrorHandler instead of leaving
            ' the Format event.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The date text is fetched again each time the footer formats, which happens once per
            ' page.
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden boxes supply page counts. With running set to All, txtPageNumber
            ' yields the current page, while txtNumberOfPages yields the total. Both are read in
            ' BeforePrint rather than Format.
            Me.lblPages.Text = "Page " + Me.txtPageNumber.Text + " of " + Me.txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Room and description print only when the description differs from the previous
            ' row's. Rows sharing a description must therefore arrive next to each other for the
            ' repeats to print blank.
            If strRoomDescription <> Me.txtDescription.Value Then
                ' The value is kept so the next detail row can compare against it. A row whose
                ' description changes shows both columns again.
                strRoomDescription = Me.txtDescription.Value

                Me.txtRoom.Visible = True
                Me.txtDescription.Visible = True
            Else
                Me.txtRoom.Visible = False
                Me.txtDescription.Visible = False


            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the remembered description here makes the first row of each building always print
    ''' its room and description, even when it matches the last row of the previous building.
    ''' </summary>
    Private Sub ghBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBuilding.Format
        Try
            strRoomDescription = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ReportStart runs once before any section formats, so settings made here apply to every
    ''' detail row.
    ''' </summary>
    Private Sub rptAcademicTimeBlockUtilization_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            ' The product name replaces the designer text of the footer label for all pages.
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' The data field is expected to hold a fraction, so 0.75 prints as 75.00 %.
            Me.txtUtilization.OutputFormat = "p2"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' This footer divides the building subtotals itself and formats the result into a string with
    ''' p2, so txtTotalUtilization needs no OutputFormat of its own. The detail column gets its
    ''' formatting from OutputFormat instead.
    ''' </summary>
    Private Sub gfBuilding_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            ' Utilization is the ratio of the building's booked subtotal to its target subtotal,
            ' not an average of the room percentages. For example, 30 booked of 40 target gives
            ' 0.75, shown as 75.00 % in p2 format.
            Me.txtTotalUtilization.Value = Format(Me.txtTotalBookedTimeBlocks.Value / Me.txtTotalTotalTimeBlocks.Value, "p2")

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grand figure comes from summed totals, not from the building percentages. For example, a
    ''' building at 30 of 40 and one at 5 of 10 give 35 / 50 = 70.00 %, while an average of their 75
    ''' % and 50 % would give 62.50 %.
    ''' </summary>
    Private Sub ReportFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        Try
            ' This uses the same ratio of sums as the building footer, but over every row in the
            ' report.
            Me.txtGrandTotalUtilization.Value = Format(Me.txtGrandTotalBookedTimeBlocks.Value / Me.txtGrandTotalTimeBlocks.Value, "p2")

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
