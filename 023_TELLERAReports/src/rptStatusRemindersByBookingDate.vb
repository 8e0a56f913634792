' Lays out booking status reminders as a landscape ActiveReports report, with a visible band for
' each BookingDate, a silent break per BookingID and one detail row per record.
' InitializeComponent builds every section and control and fixes their order in Sections. The
' event handlers then overwrite design-time text with values from the shared TELLERA settings and
' user objects. ReportStart applies the user's formats once, the header and footer Format handlers
' refill captions on every page, and PageFooter_BeforePrint joins the hidden page counters into
' the visible page label. ReportComment must be assigned after construction and before the run.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess

''' <summary>
''' Landscape status-reminder report grouped by booking date, then booking ID. Column captions and
''' formats are set per page or at report start from user and system settings.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class rptStatusRemindersByBookingDate
    Inherits ActiveReport
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can attach Format and BeforePrint handlers;
    ''' InitializeComponent creates these sections and adds them to Sections.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private intFooter As Integer

    ''' <summary>
    ''' Used both as the printed title and as the ReportName value.
    ''' </summary>
    Dim strReportName As String = "Status Reminders"

    ''' <summary>
    ''' InitializeComponent has to run here because every handler and the ReportComment setter use
    ''' controls that only exist once it has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Set this before the report runs, otherwise the design-time text "ReportComment" prints in
    ''' the header.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same text that PageHeader_Format prints in lblReportTitle, which replaces the
    ''' designer caption "Status Reminder Report".
    ''' </summary>
    Readonly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Runs for every page, so settings are read again on each one. An exception skips the
    ''' remaining assignments for that page; for example, a failure reading CompanyName leaves
    ''' "Group" and the design-time title in place.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            ' The column caption follows the configured singular group title instead of the
            ' design-time "Group".
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The footer date is set in Format, which runs before PageFooter_BeforePrint fills the page
    ''' label on the same page.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Read in BeforePrint so the hidden page-count text boxes already hold their values.
            ' txtPageNumber runs across the whole report for the current page, and
            ' txtNumberOfPages gives the total, e.g. "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Formats come from the current user's preferences and must be set before any detail or group
    ''' section renders.
    ''' </summary>
    Private Sub rptStatusRemindersByBookingDate_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            ' If one of these lines throws, the later ones are skipped, and those fields keep a
            ' Nothing OutputFormat and print unformatted.
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
            txtStatusDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            ' Replaces the designer text "TELLERA Enterprise" in the footer.
            lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " ActiveReports Designer generated code "

    ''' <summary>
    ''' The component container is released only when disposing is True; the base class then
    ''' releases its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptStatusRemindersByBookingDate))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblEvent = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.lblStatus = New DataDynamics.ActiveReports.Label()
        Me.lblEC = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtVIP = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatusDate = New DataDynamics.ActiveReports.TextBox()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblGroup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblEvent,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblLocation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblStatus,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblEC,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBookingDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTimeBookingStart,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTimeBookingEnd,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSetup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEventName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEventTypeDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtGroupName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStatusDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEventCoordinator,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBookingID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtReservationID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtVIP,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltContact,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtContact,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStatusDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.Label3, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.lblStatus, Me.lblEC, Me.Label7, Me.txtReportComment, Me.Label8, Me.Line5})
        Me.PageHeader.Height = 0.8854167!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = true
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtSetup, Me.txtEventName, Me.txtEventTypeDescription, Me.txtGroupName, Me.txtStatusDescription, Me.txtEventCoordinator, Me.txtBookingID, Me.txtReservationID, Me.txtVIP, Me.txtAltContact, Me.txtContact, Me.txtStatusDate})
        Me.Detail.Height = 0.5819445!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghBookingDate
        '
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.Label9})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.Height = 0.3333333!
        Me.ghBookingDate.Name = "ghBookingDate"
        '
        'gfRoom
        '
        Me.gfRoom.Height = 0.0625!
        Me.gfRoom.Name = "gfRoom"
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 0!
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0.04166667!
        Me.gfBookingID.Name = "gfBookingID"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"),System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Sample Company, Inc."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"),System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "Status Reminder Report"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"),System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label2.Text = "Res Start"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"),System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label3.Text = "Res End"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"),System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.75!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblEvent
        '
        Me.lblEvent.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"),System.Drawing.PointF)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.SizeF(1.3!, 0.1875!)
        Me.lblEvent.Text = "Setup / Event Type"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"),System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
        Me.lblLocation.Text = "Event"
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Location = CType(resources.GetObject("lblStatus.Location"),System.Drawing.PointF)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.SizeF(1.150001!, 0.1875!)
        Me.lblStatus.Text = "Status"
        '
        'lblEC
        '
        Me.lblEC.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblEC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblEC.HyperLink = Nothing
        Me.lblEC.Location = CType(resources.GetObject("lblEC.Location"),System.Drawing.PointF)
        Me.lblEC.Name = "lblEC"
        Me.lblEC.Size = New System.Drawing.SizeF(0.4250001!, 0.1875!)
        Me.lblEC.Text = "EC"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"),System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.6729174!, 0.2875001!)
        Me.Label7.Text = "Res ID    Book ID"
        '
        'txtReportComment
        '
        Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtReportComment.DistinctField = Nothing
        Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"),System.Drawing.PointF)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.OutputFormat = Nothing
        Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
        Me.txtReportComment.Text = "ReportComment"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"),System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.Label8.Text = "Status Date"
        '
        'Line5
        '
        Me.Line5.LineWeight = 1!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10!
        Me.Line5.Y1 = 0.85!
        Me.Line5.Y2 = 0.85!
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Bold)
        Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"),System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(3.5625!, 0.25!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"),System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1!, 0.25!)
        Me.Label9.Text = "Booking Date:"
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.DistinctField = Nothing
        Me.txtTimeBookingStart.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtTimeBookingStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtTimeBookingStart.Location = CType(resources.GetObject("txtTimeBookingStart.Location"),System.Drawing.PointF)
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.OutputFormat = Nothing
        Me.txtTimeBookingStart.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.DistinctField = Nothing
        Me.txtTimeBookingEnd.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtTimeBookingEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtTimeBookingEnd.Location = CType(resources.GetObject("txtTimeBookingEnd.Location"),System.Drawing.PointF)
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.OutputFormat = Nothing
        Me.txtTimeBookingEnd.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
        '
        'txtSetup
        '
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.DistinctField = Nothing
        Me.txtSetup.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSetup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtSetup.Location = CType(resources.GetObject("txtSetup.Location"),System.Drawing.PointF)
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.OutputFormat = Nothing
        Me.txtSetup.Size = New System.Drawing.SizeF(1.3!, 0.166!)
        Me.txtSetup.Text = "SetupTypeandCount"
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.DistinctField = Nothing
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"),System.Drawing.PointF)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.OutputFormat = Nothing
        Me.txtEventName.Size = New System.Drawing.SizeF(1.8125!, 0.166!)
        Me.txtEventName.Text = "EventName"
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.DistinctField = Nothing
        Me.txtEventTypeDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEventTypeDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtEventTypeDescription.Location = CType(resources.GetObject("txtEventTypeDescription.Location"),System.Drawing.PointF)
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.OutputFormat = Nothing
        Me.txtEventTypeDescription.Size = New System.Drawing.SizeF(1.3!, 0.166!)
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"),System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.764583!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.DistinctField = Nothing
        Me.txtStatusDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtStatusDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtStatusDescription.Location = CType(resources.GetObject("txtStatusDescription.Location"),System.Drawing.PointF)
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.OutputFormat = Nothing
        Me.txtStatusDescription.Size = New System.Drawing.SizeF(1.150001!, 0.166!)
        Me.txtStatusDescription.Text = "StatusDescription"
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = false
        Me.txtEventCoordinator.CanShrink = true
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.DistinctField = Nothing
        Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEventCoordinator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtEventCoordinator.Location = CType(resources.GetObject("txtEventCoordinator.Location"),System.Drawing.PointF)
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.OutputFormat = Nothing
        Me.txtEventCoordinator.Size = New System.Drawing.SizeF(0.3625001!, 0.166!)
        Me.txtEventCoordinator.Text = "EventCoordinator"
        '
        'txtBookingID
        '
        Me.txtBookingID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.DistinctField = Nothing
        Me.txtBookingID.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtBookingID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtBookingID.Location = CType(resources.GetObject("txtBookingID.Location"),System.Drawing.PointF)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.OutputFormat = Nothing
        Me.txtBookingID.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtBookingID.Text = "BookingID"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.DistinctField = Nothing
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtReservationID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"),System.Drawing.PointF)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.OutputFormat = Nothing
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtReservationID.Text = "ReservationID"
        '
        'txtVIP
        '
        Me.txtVIP.DataField = "VIP"
        Me.txtVIP.DistinctField = Nothing
        Me.txtVIP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.txtVIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtVIP.Location = CType(resources.GetObject("txtVIP.Location"),System.Drawing.PointF)
        Me.txtVIP.Name = "txtVIP"
        Me.txtVIP.OutputFormat = Nothing
        Me.txtVIP.Size = New System.Drawing.SizeF(0.3625001!, 0.166!)
        Me.txtVIP.Text = "VIP"
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = true
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.DistinctField = Nothing
        Me.txtAltContact.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtAltContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtAltContact.Location = CType(resources.GetObject("txtAltContact.Location"),System.Drawing.PointF)
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.OutputFormat = Nothing
        Me.txtAltContact.Size = New System.Drawing.SizeF(1.764583!, 0.166!)
        Me.txtAltContact.Text = "AltContact"
        '
        'txtContact
        '
        Me.txtContact.CanShrink = true
        Me.txtContact.DataField = "Contact"
        Me.txtContact.DistinctField = Nothing
        Me.txtContact.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtContact.Location = CType(resources.GetObject("txtContact.Location"),System.Drawing.PointF)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.OutputFormat = Nothing
        Me.txtContact.Size = New System.Drawing.SizeF(1.764583!, 0.166!)
        Me.txtContact.Text = "Contact"
        '
        'txtStatusDate
        '
        Me.txtStatusDate.DataField = "StatusDate"
        Me.txtStatusDate.DistinctField = Nothing
        Me.txtStatusDate.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtStatusDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtStatusDate.Location = CType(resources.GetObject("txtStatusDate.Location"),System.Drawing.PointF)
        Me.txtStatusDate.Name = "txtStatusDate"
        Me.txtStatusDate.OutputFormat = Nothing
        Me.txtStatusDate.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtStatusDate.Text = "StatusDate"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"),System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"),System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"),System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"),System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = false
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"),System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = false
        '
        'rptStatusRemindersByBookingDate
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.gfRoom)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblGroup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblEvent,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblLocation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblStatus,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblEC,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBookingDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTimeBookingStart,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTimeBookingEnd,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSetup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEventName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEventTypeDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtGroupName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStatusDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEventCoordinator,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBookingID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtReservationID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtVIP,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltContact,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtContact,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStatusDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    ''' <summary>
    ''' Groups break when the field's value changes, so rows must arrive sorted by BookingDate and
    ''' then BookingID.
    ''' </summary>
    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' This footer comes after gfBookingID in Sections, so it closes the BookingDate group. It has
    ''' no controls and is 0.0625 in high, so it only adds a gap after each date.
    ''' </summary>
    Friend WithEvents gfRoom As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' This header has zero height, so it only groups rows by booking and prints nothing.
    ''' </summary>
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' It has no controls, so it only adds a 0.04166667 in gap after each booking's rows.
    ''' </summary>
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEC As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' CanGrow is False, so a long value is cut off at one 0.166 in line instead of making the row
    ''' taller.
    ''' </summary>
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVIP As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Together with Detail.CanShrink, these contact boxes let an empty value reduce the row below
    ''' its designed 0.5819445 in.
    ''' </summary>
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Both page counters are hidden. They are only read as text by PageFooter_BeforePrint.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Bound to the same field that ghBookingDate breaks on, so it prints once per date, using the
    ''' long date format set in ReportStart.
    ''' </summary>
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
#End Region
End Class
