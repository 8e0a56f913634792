' Lays out a landscape booking report that groups rows by BuildingID and prints one detail line
' per event type, with reservation and booking counts, hours, attendance and five ratio columns.
' Each building gets a subtotal footer, and the report footer carries grand totals. The data
' source must supply the fields bound below, including BuildingID, BuildingDescription, BC, RH,
' EH, SC and ATT. At run time, ReportStart sets the header and footer labels, Detail_Format
' rescales the ratio boxes for each row, and the page footer handlers build the date and the "Page
' x of y" text.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

' Bookings by event type per building with reservation, hours and attendance counts
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptEventTypeAnalysis
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Set at declaration and never reassigned, so ReportName returns the same text even before the
    ''' designer code runs.
    ''' </summary>
    Dim strReportName As String = "Event Type Analysis"
    ''' <summary>
    ''' This sets the header comment control directly, so it must be assigned before the report runs
    ''' for the text to appear.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' txtReportComment is created in InitializeComponent, which the constructor always
            ' calls, so this setter is usable on any constructed instance.
            txtReportComment.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' This returns the fixed report name, which does not depend on the report title label.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, and the event handlers at
    ''' the end of the class depend on those fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose, not during finalization.
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        ' The base report is disposed on both paths, even when the component list is skipped
        ' during finalization.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEventType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The ratio boxes txtBC, txtRH, txtEH, txtSC and txtATT bind to fields of the same names, and
    ''' Detail_Format rewrites their Value in place for every row.
    ''' </summary>
    Friend WithEvents txtBC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRH As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEH As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtATT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' This box and txtNumberOfPages are both hidden. They use PageCount summaries, running over
    ''' the whole report here and not running there, and PageFooter_BeforePrint reads their text
    ''' into lblPages.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' This is a GrandTotal running over all rows, so it adds BookingCount across every building
    ''' rather than per group; the other report footer totals work the same way.
    ''' </summary>
    Friend WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line15 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line17 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Rows must come sorted by BuildingID. A new group, with its own header and subtotals, starts
    ''' each time BuildingID changes between rows, so unsorted rows split one building into several
    ''' groups.
    ''' </summary>
    Public WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' The footer subtotals sum BookingCount, ReservationCount, ReservationHours, EventHours,
    ''' SetupCount and Attendance for the current building only, and restart at each new group.
    ''' </summary>
    Public WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' The group header prints BuildingDescription once per BuildingID group, so every row of one
    ''' building should carry the same description.
    ''' </summary>
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' This and the other footer subtotals name ghBuilding as their SummaryGroup and run per group,
    ''' so their sums reset when BuildingID changes.
    ''' </summary>
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line22 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line23 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line24 As DataDynamics.ActiveReports.Line
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptEventTypeAnalysis))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblEventType = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingCount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.txtBC = New DataDynamics.ActiveReports.TextBox
        Me.txtRH = New DataDynamics.ActiveReports.TextBox
        Me.txtEH = New DataDynamics.ActiveReports.TextBox
        Me.txtSC = New DataDynamics.ActiveReports.TextBox
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox
        Me.txtATT = New DataDynamics.ActiveReports.TextBox
        Me.TextBox21 = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.Line15 = New DataDynamics.ActiveReports.Line
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox20 = New DataDynamics.ActiveReports.TextBox
        Me.Line17 = New DataDynamics.ActiveReports.Line
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.TextBox22 = New DataDynamics.ActiveReports.TextBox
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
        Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox23 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.TextBox25 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox
        Me.Line22 = New DataDynamics.ActiveReports.Line
        Me.Line23 = New DataDynamics.ActiveReports.Line
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox
        Me.Line24 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtATT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblEventType, Me.txtReportComment, Me.lblAmount, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Line16, Me.Label12, Me.Label13, Me.Label14})
        Me.PageHeader.Height = 1.09375
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "ddo-char-set: 0; font-size: 12pt"
        Me.lblCompanyName.Text = "Northwind Venue Group"
        Me.lblCompanyName.Top = 0.0505
        Me.lblCompanyName.Width = 3.9375
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "ddo-char-set: 0; text-align: right; font-size: 12pt"
        Me.lblReportTitle.Text = "Event Type Analysis"
        Me.lblReportTitle.Top = 0.05
        Me.lblReportTitle.Width = 5.875
        '
        'lblEventType
        '
        Me.lblEventType.Height = 0.1875
        Me.lblEventType.HyperLink = Nothing
        Me.lblEventType.Left = 0
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Style = "font-weight: bold; vertical-align: bottom"
        Me.lblEventType.Text = "Event Type"
        Me.lblEventType.Top = 0.7979167
        Me.lblEventType.Width = 1.9375
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2
        Me.txtReportComment.Left = 1.75
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "ddo-char-set: 0; text-align: center"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35
        Me.txtReportComment.Width = 6.5
        '
        'lblAmount
        '
        Me.lblAmount.Height = 0.1875
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 3.0625
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.lblAmount.Text = "Bookings"
        Me.lblAmount.Top = 0.7979167
        Me.lblAmount.Width = 0.6875
        '
        'Label5
        '
        Me.Label5.Height = 0.3604167
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 4.375
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label5.Text = "Reserved Hours"
        Me.Label5.Top = 0.625
        Me.Label5.Width = 0.75
        '
        'Label6
        '
        Me.Label6.Height = 0.3604167
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.9375
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label6.Text = "Event Hours"
        Me.Label6.Top = 0.625
        Me.Label6.Width = 0.5625
        '
        'Label7
        '
        Me.Label7.Height = 0.3604167
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.125
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label7.Text = "Estimated Attendance"
        Me.Label7.Top = 0.625
        Me.Label7.Width = 0.8125
        '
        'Label8
        '
        Me.Label8.Height = 0.1875
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 3.8125
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label8.Text = "% "
        Me.Label8.Top = 0.7979167
        Me.Label8.Width = 0.5
        '
        'Label9
        '
        Me.Label9.Height = 0.1875
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.1875
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label9.Text = "% "
        Me.Label9.Top = 0.7979167
        Me.Label9.Width = 0.5
        '
        'Label10
        '
        Me.Label10.Height = 0.1875
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 6.5625
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label10.Text = "% "
        Me.Label10.Top = 0.7979167
        Me.Label10.Width = 0.5
        '
        'Label11
        '
        Me.Label11.Height = 0.1875
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 8
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label11.Text = "% "
        Me.Label11.Top = 0.7979167
        Me.Label11.Width = 0.5
        '
        'Line16
        '
        Me.Line16.Height = 0
        Me.Line16.Left = 0.006944444
        Me.Line16.LineWeight = 1
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.048611
        Me.Line16.Width = 9.999995
        Me.Line16.X1 = 0.006944444
        Me.Line16.X2 = 10.00694
        Me.Line16.Y1 = 1.048611
        Me.Line16.Y2 = 1.048611
        '
        'Label12
        '
        Me.Label12.Height = 0.3604167
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 8.5625
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label12.Text = "Actual Attendance"
        Me.Label12.Top = 0.625
        Me.Label12.Width = 0.8125
        '
        'Label13
        '
        Me.Label13.Height = 0.1875
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 9.4375
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: right; font-weight: bold; vertical-align: bottom"
        Me.Label13.Text = "% "
        Me.Label13.Top = 0.7979167
        Me.Label13.Width = 0.5
        '
        'Label14
        '
        Me.Label14.Height = 0.1875
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 2
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "text-align: right; font-weight: bold"
        Me.Label14.Text = "Reservations"
        Me.Label14.Top = 0.8125
        Me.Label14.Width = 0.9375
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtEventTypeDescription, Me.txtBookingCount, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.txtBC, Me.txtRH, Me.txtEH, Me.txtSC, Me.TextBox17, Me.txtATT, Me.TextBox21})
        Me.Detail.Height = 0.2291667
        Me.Detail.Name = "Detail"
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.Height = 0.1875
        Me.txtEventTypeDescription.Left = 0
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        Me.txtEventTypeDescription.Top = 0
        Me.txtEventTypeDescription.Width = 1.9375
        '
        'txtBookingCount
        '
        Me.txtBookingCount.DataField = "BookingCount"
        Me.txtBookingCount.Height = 0.1875
        Me.txtBookingCount.Left = 3.0625
        Me.txtBookingCount.Name = "txtBookingCount"
        Me.txtBookingCount.OutputFormat = resources.GetString("txtBookingCount.OutputFormat")
        Me.txtBookingCount.Style = "text-align: right"
        Me.txtBookingCount.Text = "BookingCount"
        Me.txtBookingCount.Top = 0
        Me.txtBookingCount.Width = 0.6875
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "ReservationHours"
        Me.TextBox3.Height = 0.1875
        Me.TextBox3.Left = 4.395833
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "text-align: right"
        Me.TextBox3.Text = "ReservationHours"
        Me.TextBox3.Top = 0
        Me.TextBox3.Width = 0.75
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "EventHours"
        Me.TextBox4.Height = 0.1875
        Me.TextBox4.Left = 5.75
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.Text = "Evt Hours"
        Me.TextBox4.Top = 0
        Me.TextBox4.Width = 0.75
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "SetupCount"
        Me.TextBox5.Height = 0.1875
        Me.TextBox5.Left = 7.125
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "text-align: right"
        Me.TextBox5.Text = "SetupCount"
        Me.TextBox5.Top = 0
        Me.TextBox5.Width = 0.8125
        '
        'txtBC
        '
        Me.txtBC.DataField = "BC"
        Me.txtBC.Height = 0.1875
        Me.txtBC.Left = 3.8125
        Me.txtBC.Name = "txtBC"
        Me.txtBC.OutputFormat = resources.GetString("txtBC.OutputFormat")
        Me.txtBC.Style = "text-align: right"
        Me.txtBC.Text = "100.00"
        Me.txtBC.Top = 0
        Me.txtBC.Width = 0.5
        '
        'txtRH
        '
        Me.txtRH.DataField = "RH"
        Me.txtRH.Height = 0.1875
        Me.txtRH.Left = 5.1875
        Me.txtRH.Name = "txtRH"
        Me.txtRH.OutputFormat = resources.GetString("txtRH.OutputFormat")
        Me.txtRH.Style = "text-align: right"
        Me.txtRH.Text = "100.00"
        Me.txtRH.Top = 0
        Me.txtRH.Width = 0.5
        '
        'txtEH
        '
        Me.txtEH.DataField = "EH"
        Me.txtEH.Height = 0.1875
        Me.txtEH.Left = 6.5625
        Me.txtEH.Name = "txtEH"
        Me.txtEH.OutputFormat = resources.GetString("txtEH.OutputFormat")
        Me.txtEH.Style = "text-align: right"
        Me.txtEH.Text = "100.00"
        Me.txtEH.Top = 0
        Me.txtEH.Width = 0.5
        '
        'txtSC
        '
        Me.txtSC.DataField = "SC"
        Me.txtSC.Height = 0.1875
        Me.txtSC.Left = 8
        Me.txtSC.Name = "txtSC"
        Me.txtSC.OutputFormat = resources.GetString("txtSC.OutputFormat")
        Me.txtSC.Style = "text-align: right"
        Me.txtSC.Text = "100.00"
        Me.txtSC.Top = 0
        Me.txtSC.Width = 0.5
        '
        'TextBox17
        '
        Me.TextBox17.DataField = "Attendance"
        Me.TextBox17.Height = 0.1875
        Me.TextBox17.Left = 8.5625
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "text-align: right"
        Me.TextBox17.Text = "Attendance"
        Me.TextBox17.Top = 0
        Me.TextBox17.Width = 0.8125
        '
        'txtATT
        '
        Me.txtATT.DataField = "ATT"
        Me.txtATT.Height = 0.1875
        Me.txtATT.Left = 9.447917
        Me.txtATT.Name = "txtATT"
        Me.txtATT.OutputFormat = resources.GetString("txtATT.OutputFormat")
        Me.txtATT.Style = "text-align: right"
        Me.txtATT.Text = "100.00"
        Me.txtATT.Top = 0
        Me.txtATT.Width = 0.5
        '
        'TextBox21
        '
        Me.TextBox21.DataField = "ReservationCount"
        Me.TextBox21.Height = 0.1875
        Me.TextBox21.Left = 2.25
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.OutputFormat = resources.GetString("TextBox21.OutputFormat")
        Me.TextBox21.Style = "text-align: right"
        Me.TextBox21.Text = "ReservationCount"
        Me.TextBox21.Top = 0
        Me.TextBox21.Width = 0.6875
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0
        Me.Line3.Left = 0
        Me.Line3.LineWeight = 1
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666
        Me.Line3.Width = 10
        Me.Line3.X1 = 0
        Me.Line3.X2 = 10
        Me.Line3.Y1 = 0.07291666
        Me.Line3.Y2 = 0.07291666
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "ddo-char-set: 0; text-align: center; font-size: 8pt"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1354167
        Me.lblTELLERA.Width = 2
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1428611
        Me.lblReportFooterDate.Width = 2.375
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1354167
        Me.lblPages.Width = 2.3125
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875
        Me.txtPageNumber.Left = 7.625
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "ddo-char-set: 0; text-align: center; font-size: 8pt"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1354167
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875
        Me.txtNumberOfPages.Left = 7.875
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1354167
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBookings, Me.txtTotal, Me.Line8, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.TextBox19, Me.TextBox20, Me.Line17, Me.Line18, Me.TextBox22, Me.Line19})
        Me.ReportFooter.Height = 0.4472222
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalBookings
        '
        Me.txtTotalBookings.DataField = "BookingCount"
        Me.txtTotalBookings.Height = 0.1875
        Me.txtTotalBookings.Left = 3.0625
        Me.txtTotalBookings.Name = "txtTotalBookings"
        Me.txtTotalBookings.OutputFormat = resources.GetString("txtTotalBookings.OutputFormat")
        Me.txtTotalBookings.Style = "text-align: right"
        Me.txtTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalBookings.Text = "BookingCount"
        Me.txtTotalBookings.Top = 0.125
        Me.txtTotalBookings.Width = 0.6875
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875
        Me.txtTotal.Left = 1.0625
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125
        Me.txtTotal.Width = 0.9375
        '
        'Line8
        '
        Me.Line8.Height = 0
        Me.Line8.Left = 3.0625
        Me.Line8.LineWeight = 1
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06944445
        Me.Line8.Width = 0.6875
        Me.Line8.X1 = 3.0625
        Me.Line8.X2 = 3.75
        Me.Line8.Y1 = 0.06944445
        Me.Line8.Y2 = 0.06944445
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "ReservationHours"
        Me.TextBox10.Height = 0.1875
        Me.TextBox10.Left = 4.395833
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "text-align: right"
        Me.TextBox10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox10.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox10.Text = "ReservationHours"
        Me.TextBox10.Top = 0.125
        Me.TextBox10.Width = 0.75
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "EventHours"
        Me.TextBox11.Height = 0.1875
        Me.TextBox11.Left = 5.75
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "text-align: right"
        Me.TextBox11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox11.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox11.Text = "EventHours"
        Me.TextBox11.Top = 0.125
        Me.TextBox11.Width = 0.75
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "SetupCount"
        Me.TextBox12.Height = 0.1875
        Me.TextBox12.Left = 7.125
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "text-align: right"
        Me.TextBox12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox12.Text = "SetupCount"
        Me.TextBox12.Top = 0.125
        Me.TextBox12.Width = 0.8125
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1875
        Me.TextBox13.Left = 3.8125
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "text-align: right"
        Me.TextBox13.Text = "100.00"
        Me.TextBox13.Top = 0.125
        Me.TextBox13.Width = 0.5
        '
        'TextBox14
        '
        Me.TextBox14.Height = 0.1875
        Me.TextBox14.Left = 5.1875
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "text-align: right"
        Me.TextBox14.Text = "100.00"
        Me.TextBox14.Top = 0.125
        Me.TextBox14.Width = 0.5
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.1875
        Me.TextBox15.Left = 6.5625
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "text-align: right"
        Me.TextBox15.Text = "100.00"
        Me.TextBox15.Top = 0.125
        Me.TextBox15.Width = 0.5
        '
        'TextBox16
        '
        Me.TextBox16.Height = 0.1875
        Me.TextBox16.Left = 8
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
        Me.TextBox16.Text = "100.00"
        Me.TextBox16.Top = 0.125
        Me.TextBox16.Width = 0.5
        '
        'Line9
        '
        Me.Line9.Height = 0
        Me.Line9.Left = 3.8125
        Me.Line9.LineWeight = 1
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.06944445
        Me.Line9.Width = 0.5
        Me.Line9.X1 = 3.8125
        Me.Line9.X2 = 4.3125
        Me.Line9.Y1 = 0.06944445
        Me.Line9.Y2 = 0.06944445
        '
        'Line10
        '
        Me.Line10.Height = 0
        Me.Line10.Left = 4.395833
        Me.Line10.LineWeight = 1
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.06944445
        Me.Line10.Width = 0.75
        Me.Line10.X1 = 4.395833
        Me.Line10.X2 = 5.145833
        Me.Line10.Y1 = 0.06944445
        Me.Line10.Y2 = 0.06944445
        '
        'Line11
        '
        Me.Line11.Height = 0
        Me.Line11.Left = 5.1875
        Me.Line11.LineWeight = 1
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.06944445
        Me.Line11.Width = 0.5
        Me.Line11.X1 = 5.1875
        Me.Line11.X2 = 5.6875
        Me.Line11.Y1 = 0.06944445
        Me.Line11.Y2 = 0.06944445
        '
        'Line12
        '
        Me.Line12.Height = 0
        Me.Line12.Left = 5.75
        Me.Line12.LineWeight = 1
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.06944445
        Me.Line12.Width = 0.75
        Me.Line12.X1 = 5.75
        Me.Line12.X2 = 6.5
        Me.Line12.Y1 = 0.06944445
        Me.Line12.Y2 = 0.06944445
        '
        'Line13
        '
        Me.Line13.Height = 0
        Me.Line13.Left = 6.569445
        Me.Line13.LineWeight = 1
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.06944445
        Me.Line13.Width = 0.5
        Me.Line13.X1 = 6.569445
        Me.Line13.X2 = 7.069445
        Me.Line13.Y1 = 0.06944445
        Me.Line13.Y2 = 0.06944445
        '
        'Line14
        '
        Me.Line14.Height = 0
        Me.Line14.Left = 7.125
        Me.Line14.LineWeight = 1
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.06944442
        Me.Line14.Width = 0.8130002
        Me.Line14.X1 = 7.125
        Me.Line14.X2 = 7.938
        Me.Line14.Y1 = 0.06944442
        Me.Line14.Y2 = 0.06944442
        '
        'Line15
        '
        Me.Line15.Height = 0
        Me.Line15.Left = 8
        Me.Line15.LineWeight = 1
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.06944445
        Me.Line15.Width = 0.5
        Me.Line15.X1 = 8
        Me.Line15.X2 = 8.5
        Me.Line15.Y1 = 0.06944445
        Me.Line15.Y2 = 0.06944445
        '
        'TextBox19
        '
        Me.TextBox19.DataField = "Attendance"
        Me.TextBox19.Height = 0.1875
        Me.TextBox19.Left = 8.5625
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = resources.GetString("TextBox19.OutputFormat")
        Me.TextBox19.Style = "text-align: right"
        Me.TextBox19.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox19.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox19.Text = "Attendance"
        Me.TextBox19.Top = 0.125
        Me.TextBox19.Width = 0.8125
        '
        'TextBox20
        '
        Me.TextBox20.Height = 0.1875
        Me.TextBox20.Left = 9.444445
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.OutputFormat = resources.GetString("TextBox20.OutputFormat")
        Me.TextBox20.Style = "text-align: right"
        Me.TextBox20.Text = "100.00"
        Me.TextBox20.Top = 0.125
        Me.TextBox20.Width = 0.5
        '
        'Line17
        '
        Me.Line17.Height = 0
        Me.Line17.Left = 8.569445
        Me.Line17.LineWeight = 1
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.06944442
        Me.Line17.Width = 0.8125
        Me.Line17.X1 = 8.569445
        Me.Line17.X2 = 9.381945
        Me.Line17.Y1 = 0.06944442
        Me.Line17.Y2 = 0.06944442
        '
        'Line18
        '
        Me.Line18.Height = 0
        Me.Line18.Left = 9.444445
        Me.Line18.LineWeight = 1
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.06944445
        Me.Line18.Width = 0.5
        Me.Line18.X1 = 9.444445
        Me.Line18.X2 = 9.944445
        Me.Line18.Y1 = 0.06944445
        Me.Line18.Y2 = 0.06944445
        '
        'TextBox22
        '
        Me.TextBox22.DataField = "ReservationCount"
        Me.TextBox22.Height = 0.1875
        Me.TextBox22.Left = 2.25
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.OutputFormat = resources.GetString("TextBox22.OutputFormat")
        Me.TextBox22.Style = "text-align: right"
        Me.TextBox22.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox22.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox22.Text = "ReservationCount"
        Me.TextBox22.Top = 0.125
        Me.TextBox22.Width = 0.6875
        '
        'Line19
        '
        Me.Line19.Height = 0
        Me.Line19.Left = 2.25
        Me.Line19.LineWeight = 1
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.06944445
        Me.Line19.Width = 0.6875
        Me.Line19.X1 = 2.25
        Me.Line19.X2 = 2.9375
        Me.Line19.Y1 = 0.06944445
        Me.Line19.Y2 = 0.06944445
        '
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription})
        Me.ghBuilding.DataField = "BuildingID"
        Me.ghBuilding.Height = 0.25
        Me.ghBuilding.Name = "ghBuilding"
        '
        'gfBuilding
        '
        Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.Line1, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox18, Me.TextBox23, Me.TextBox24, Me.Line2, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line20, Me.Line21, Me.TextBox25, Me.TextBox26, Me.Line22, Me.Line23, Me.TextBox27, Me.Line24})
        Me.gfBuilding.Height = 0.2921667
        Me.gfBuilding.Name = "gfBuilding"
        '
        'txtBuildingDescription
        '
        Me.txtBuildingDescription.DataField = "BuildingDescription"
        Me.txtBuildingDescription.Height = 0.1875
        Me.txtBuildingDescription.Left = 0
        Me.txtBuildingDescription.Name = "txtBuildingDescription"
        Me.txtBuildingDescription.Style = "font-weight: bold"
        Me.txtBuildingDescription.Text = "BuildingDescription"
        Me.txtBuildingDescription.Top = 0
        Me.txtBuildingDescription.Width = 2.135
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "BookingCount"
        Me.TextBox1.Height = 0.1875
        Me.TextBox1.Left = 3.055056
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "text-align: right"
        Me.TextBox1.SummaryGroup = "ghBuilding"
        Me.TextBox1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox1.Text = "BookingCount"
        Me.TextBox1.Top = 0.063
        Me.TextBox1.Width = 0.6875
        '
        'TextBox2
        '
        Me.TextBox2.Height = 0.1875
        Me.TextBox2.Left = 1.055056
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "text-align: right"
        Me.TextBox2.Text = "Total"
        Me.TextBox2.Top = 0.063
        Me.TextBox2.Width = 0.9375
        '
        'Line1
        '
        Me.Line1.Height = 0
        Me.Line1.Left = 3.055056
        Me.Line1.LineWeight = 1
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.007444449
        Me.Line1.Width = 0.6875
        Me.Line1.X1 = 3.055056
        Me.Line1.X2 = 3.742556
        Me.Line1.Y1 = 0.007444449
        Me.Line1.Y2 = 0.007444449
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "ReservationHours"
        Me.TextBox6.Height = 0.1875
        Me.TextBox6.Left = 4.388389
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.SummaryGroup = "ghBuilding"
        Me.TextBox6.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox6.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox6.Text = "ReservationHours"
        Me.TextBox6.Top = 0.063
        Me.TextBox6.Width = 0.75
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "EventHours"
        Me.TextBox7.Height = 0.1875
        Me.TextBox7.Left = 5.742556
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.SummaryGroup = "ghBuilding"
        Me.TextBox7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox7.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox7.Text = "EventHours"
        Me.TextBox7.Top = 0.063
        Me.TextBox7.Width = 0.75
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "SetupCount"
        Me.TextBox8.Height = 0.1875
        Me.TextBox8.Left = 7.117556
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.SummaryGroup = "ghBuilding"
        Me.TextBox8.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox8.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox8.Text = "SetupCount"
        Me.TextBox8.Top = 0.063
        Me.TextBox8.Width = 0.8125
        '
        'TextBox9
        '
        Me.TextBox9.Height = 0.1875
        Me.TextBox9.Left = 3.805056
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = resources.GetString("TextBox9.OutputFormat")
        Me.TextBox9.Style = "text-align: right"
        Me.TextBox9.Text = "100.00"
        Me.TextBox9.Top = 0.063
        Me.TextBox9.Width = 0.5
        '
        'TextBox18
        '
        Me.TextBox18.Height = 0.1875
        Me.TextBox18.Left = 5.180056
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "text-align: right"
        Me.TextBox18.Text = "100.00"
        Me.TextBox18.Top = 0.063
        Me.TextBox18.Width = 0.5
        '
        'TextBox23
        '
        Me.TextBox23.Height = 0.1875
        Me.TextBox23.Left = 6.555056
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.OutputFormat = resources.GetString("TextBox23.OutputFormat")
        Me.TextBox23.Style = "text-align: right"
        Me.TextBox23.Text = "100.00"
        Me.TextBox23.Top = 0.063
        Me.TextBox23.Width = 0.5
        '
        'TextBox24
        '
        Me.TextBox24.Height = 0.1875
        Me.TextBox24.Left = 7.992556
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.OutputFormat = resources.GetString("TextBox24.OutputFormat")
        Me.TextBox24.Style = "text-align: right"
        Me.TextBox24.Text = "100.00"
        Me.TextBox24.Top = 0.063
        Me.TextBox24.Width = 0.5
        '
        'Line2
        '
        Me.Line2.Height = 0
        Me.Line2.Left = 3.805056
        Me.Line2.LineWeight = 1
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.007444449
        Me.Line2.Width = 0.5
        Me.Line2.X1 = 3.805056
        Me.Line2.X2 = 4.305056
        Me.Line2.Y1 = 0.007444449
        Me.Line2.Y2 = 0.007444449
        '
        'Line4
        '
        Me.Line4.Height = 0
        Me.Line4.Left = 4.388389
        Me.Line4.LineWeight = 1
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.007444449
        Me.Line4.Width = 0.75
        Me.Line4.X1 = 4.388389
        Me.Line4.X2 = 5.138389
        Me.Line4.Y1 = 0.007444449
        Me.Line4.Y2 = 0.007444449
        '
        'Line5
        '
        Me.Line5.Height = 0
        Me.Line5.Left = 5.180056
        Me.Line5.LineWeight = 1
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.007444449
        Me.Line5.Width = 0.5
        Me.Line5.X1 = 5.180056
        Me.Line5.X2 = 5.680056
        Me.Line5.Y1 = 0.007444449
        Me.Line5.Y2 = 0.007444449
        '
        'Line6
        '
        Me.Line6.Height = 0
        Me.Line6.Left = 5.742556
        Me.Line6.LineWeight = 1
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.007444449
        Me.Line6.Width = 0.75
        Me.Line6.X1 = 5.742556
        Me.Line6.X2 = 6.492556
        Me.Line6.Y1 = 0.007444449
        Me.Line6.Y2 = 0.007444449
        '
        'Line7
        '
        Me.Line7.Height = 0
        Me.Line7.Left = 6.562001
        Me.Line7.LineWeight = 1
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.007444449
        Me.Line7.Width = 0.4999995
        Me.Line7.X1 = 6.562001
        Me.Line7.X2 = 7.062
        Me.Line7.Y1 = 0.007444449
        Me.Line7.Y2 = 0.007444449
        '
        'Line20
        '
        Me.Line20.Height = 0
        Me.Line20.Left = 7.117556
        Me.Line20.LineWeight = 1
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.007444419
        Me.Line20.Width = 0.8129997
        Me.Line20.X1 = 7.117556
        Me.Line20.X2 = 7.930555
        Me.Line20.Y1 = 0.007444419
        Me.Line20.Y2 = 0.007444419
        '
        'Line21
        '
        Me.Line21.Height = 0
        Me.Line21.Left = 7.992556
        Me.Line21.LineWeight = 1
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.007444449
        Me.Line21.Width = 0.5
        Me.Line21.X1 = 7.992556
        Me.Line21.X2 = 8.492556
        Me.Line21.Y1 = 0.007444449
        Me.Line21.Y2 = 0.007444449
        '
        'TextBox25
        '
        Me.TextBox25.DataField = "Attendance"
        Me.TextBox25.Height = 0.1875
        Me.TextBox25.Left = 8.555056
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.OutputFormat = resources.GetString("TextBox25.OutputFormat")
        Me.TextBox25.Style = "text-align: right"
        Me.TextBox25.SummaryGroup = "ghBuilding"
        Me.TextBox25.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox25.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox25.Text = "Attendance"
        Me.TextBox25.Top = 0.063
        Me.TextBox25.Width = 0.8125
        '
        'TextBox26
        '
        Me.TextBox26.Height = 0.1875
        Me.TextBox26.Left = 9.437
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.OutputFormat = resources.GetString("TextBox26.OutputFormat")
        Me.TextBox26.Style = "text-align: right"
        Me.TextBox26.Text = "100.00"
        Me.TextBox26.Top = 0.063
        Me.TextBox26.Width = 0.5
        '
        'Line22
        '
        Me.Line22.Height = 0
        Me.Line22.Left = 8.562
        Me.Line22.LineWeight = 1
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.007444419
        Me.Line22.Width = 0.8125
        Me.Line22.X1 = 8.562
        Me.Line22.X2 = 9.3745
        Me.Line22.Y1 = 0.007444419
        Me.Line22.Y2 = 0.007444419
        '
        'Line23
        '
        Me.Line23.Height = 0
        Me.Line23.Left = 9.437
        Me.Line23.LineWeight = 1
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.007444449
        Me.Line23.Width = 0.5
        Me.Line23.X1 = 9.437
        Me.Line23.X2 = 9.937
        Me.Line23.Y1 = 0.007444449
        Me.Line23.Y2 = 0.007444449
        '
        'TextBox27
        '
        Me.TextBox27.DataField = "ReservationCount"
        Me.TextBox27.Height = 0.1875
        Me.TextBox27.Left = 2.242556
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.OutputFormat = resources.GetString("TextBox27.OutputFormat")
        Me.TextBox27.Style = "text-align: right"
        Me.TextBox27.SummaryGroup = "ghBuilding"
        Me.TextBox27.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox27.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox27.Text = "ReservationCount"
        Me.TextBox27.Top = 0.063
        Me.TextBox27.Width = 0.6875
        '
        'Line24
        '
        Me.Line24.Height = 0
        Me.Line24.Left = 2.242556
        Me.Line24.LineWeight = 1
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.007444449
        Me.Line24.Width = 0.6875
        Me.Line24.X1 = 2.242556
        Me.Line24.X2 = 2.930056
        Me.Line24.Y1 = 0.007444449
        Me.Line24.Y2 = 0.007444449
        '
        'rptEventTypeAnalysis
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", _
                    "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtATT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    ''' <summary>
    ''' The footer date text comes entirely from GetReportFooterDate, so any change to its format
    ''' belongs there rather than in this report.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The footer is formatted once per page, so the print date is rebuilt on each page.
            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ' If building the date fails, the label keeps its previous text, which is empty on the
            ' first page because it is designed blank.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The label is replaced just before printing, so the hidden page count boxes have already been
    ''' formatted for this page.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two page count boxes stay hidden, so only this combined text shows, for example
            ' "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ' On failure lblPages keeps whatever text it last held, which is "Page" as designed on
            ' the first page.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any section is formatted, so a value set here is shared by every page
    ''' rather than recomputed per page.
    ''' </summary>
    Private Sub rptEventTypeAnalysis_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' This replaces the design-time company name and footer product label before any
            ' section is formatted, so every page shows the configured values.
            lblCompanyName.Text = TELLERASettings.CompanyName
            ' This overwrites the design-time footer label text with the value held in
            ' TELLERAProduct.
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' The five scalings share one Try, so if one throws, the boxes after it in the same row
        ' print unscaled. For example, a failure on txtRH leaves EH, SC and ATT as fractions.
        Try

            ' BC, RH, EH, SC and ATT arrive as fractions and are scaled to percent here, so 0.25
            ' prints as 25. This runs once for each detail record as it is formatted.
            txtBC.Value *= 100
            txtRH.Value *= 100
            txtEH.Value *= 100
            txtSC.Value *= 100
            ' As a worked case, an ATT of 0.125 becomes 12.5, and the box's OutputFormat then
            ' formats that number for print.
            txtATT.Value *= 100

        Catch ex As Exception
            ' A failure on one row goes to ErrorHandler, and the report keeps rendering the rows
            ' after it.
            ErrorHandler(ex)
        End Try
    End Sub
End Class
