''' <summary>
''' A landscape course-section report prints one detail row per section, with its preferences and,
''' for missed rows, its change history underneath. FetchData copies each row's ID, CourseID and two
''' record states into fields. Detail_Format then reads those fields to filter the shared
''' preferences view and to load the history view into subreports, and it shifts the history block
''' into whatever space the preferences block leaves. ReportStart fills the header, the footer and
''' the time formats once before any row. Callers must set Preferences before running, while Term
''' and HistoryDateSince are optional.
''' </summary>
Public Class rptMissedSISChangesReport

    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The title takes the configured SIS title when the instance is created.
    ''' </summary>
    Private strReportName As String = "Missed " & TELLERA.Common.Globals.Variables.TELLERASettings.SISTitle & " Changes Report"
    ''' <summary>
    ''' Returns the title built when the instance was created, so a later change to the SIS title
    ''' setting does not alter an existing report.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    ''' <summary>
    ''' Write-only because it only sets the header label.
    ''' </summary>
    Public WriteOnly Property Term() As String
        Set(ByVal value As String)
            lblTerm.Text = value
        End Set
    End Property
    ''' <summary>
    ''' These four fields carry the current row's keys and states from FetchData to Detail_Format,
    ''' so they are only meaningful between those two events for the same row.
    ''' </summary>
    Private intCourseID As Integer
    Private intID As Integer
    Private intRecordState As TELLERA.Common.Constants.CampusRecordState
    Private intCourseRecordState As TELLERA.Common.Constants.CampusRecordState
    ''' <summary>
    ''' Stays Nothing until Preferences is set; Detail_Format then fails on its first statement and
    ''' hands the error to ErrorHandler, leaving that row's subreports unset.
    ''' </summary>
    Private dvwPreferences As DataView
    ''' <summary>
    ''' The view's RowFilter is overwritten for each detail row.
    ''' </summary>
    Public WriteOnly Property Preferences() As DataView
        Set(ByVal value As DataView)
            dvwPreferences = value
        End Set
    End Property
    ''' <summary>
    ''' Left at MinValue, this applies no date limit to the change history.
    ''' </summary>
    Private _HistoryDateSince As Date
    ''' <summary>
    ''' Read only for Missed rows in Detail_Format; the test there is strictly greater-than, so a
    ''' history entry stamped exactly at this value is left out.
    ''' </summary>
    Public Property HistoryDateSince() As Date
        Get
            Return _HistoryDateSince
        End Get
        Set(ByVal value As Date)
            _HistoryDateSince = value
        End Set
    End Property

#Region "ActiveReports Designer generated code"

    ''' <summary>
    ''' The strReportName initializer runs after MyBase.New and before InitializeComponent builds
    ''' the sections and controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides dispose to clean up the component list. 
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component list is released only on an explicit Dispose, but the base class is
        ' disposed on both paths.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer 
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' InitializeComponent sets KeepTogether on this section, so a row with its notes and
    ''' subreports is kept on one page where it fits.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptMissedSISChangesReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportName = New DataDynamics.ActiveReports.Label
        Me.lblCourseTitle = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.lblCourse = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblTerm = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDays = New DataDynamics.ActiveReports.TextBox
        Me.txtCRN = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox
        Me.txtCrossList = New DataDynamics.ActiveReports.TextBox
        Me.txtState = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.subPreferences = New DataDynamics.ActiveReports.SubReport
        Me.lblPreferences = New DataDynamics.ActiveReports.Label
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.subHistory = New DataDynamics.ActiveReports.SubReport
        Me.lblCourseChanges = New DataDynamics.ActiveReports.Label
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblEvent, Me.lblLocation, Me.lblCourse, Me.Label8, Me.Label9, Me.Label2, Me.Label3, Me.Label1, Me.Label4, Me.Label5, Me.lblTerm, Me.Line5})
        Me.PageHeader.Height = 0.9062497!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportName
        '
        Me.lblReportName.Height = 0.25!
        Me.lblReportName.HyperLink = Nothing
        Me.lblReportName.Left = 4.125!
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportName.Text = "Missed SIS Changes Report"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.Height = 0.1875!
        Me.lblCourseTitle.HyperLink = Nothing
        Me.lblCourseTitle.Left = 1.632!
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourseTitle.Text = "Course Title/Instructor"
        Me.lblCourseTitle.Top = 0.687!
        Me.lblCourseTitle.Width = 1.5!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 3.207!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Days"
        Me.lblEvent.Top = 0.6870001!
        Me.lblEvent.Width = 0.625!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 6.457!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 0.6870001!
        Me.lblLocation.Width = 1.125!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0.007!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Course"
        Me.lblCourse.Top = 0.687!
        Me.lblCourse.Width = 0.9375!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.007!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "CRN"
        Me.Label8.Top = 0.687!
        Me.Label8.Width = 0.5625!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.207!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Est Enroll"
        Me.Label9.Top = 0.6870001!
        Me.Label9.Width = 0.5625!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.8945!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 0.6870001!
        Me.Label2.Width = 0.625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.582!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 0.6870001!
        Me.Label3.Width = 0.55!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 7.6445!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "XList"
        Me.Label1.Top = 0.6870001!
        Me.Label1.Width = 0.375!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 8.069!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "State"
        Me.Label4.Top = 0.687!
        Me.Label4.Width = 1.904666!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.832!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Act Enroll"
        Me.Label5.Top = 0.6870001!
        Me.Label5.Width = 0.5625!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0.0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.38!
        Me.lblTerm.Width = 10.0!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.007!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8745!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.007!
        Me.Line5.X2 = 10.007!
        Me.Line5.Y1 = 0.8745!
        Me.Line5.Y2 = 0.8745!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtCRN, Me.txtLocation, Me.txtStartTime, Me.txtEndTime, Me.txtCourse, Me.txtEstimatedEnrollment, Me.txtCourseTitle, Me.txtInstructor, Me.txtCrossList, Me.txtState, Me.txtActualEnrollment, Me.subPreferences, Me.lblPreferences, Me.txtNotes, Me.subHistory, Me.lblCourseChanges})
        Me.Detail.Height = 1.083333!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 3.2!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 8pt"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0.0!
        Me.txtDays.Width = 0.625!
        '
        'txtCRN
        '
        Me.txtCRN.DataField = "CRN"
        Me.txtCRN.Height = 0.1875!
        Me.txtCRN.Left = 1.0!
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Style = "font-size: 8pt"
        Me.txtCRN.Text = "CRN"
        Me.txtCRN.Top = 0.0!
        Me.txtCRN.Width = 0.5625!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "Room"
        Me.txtLocation.Height = 0.1875!
        Me.txtLocation.Left = 6.45!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "Room"
        Me.txtLocation.Top = 0.0!
        Me.txtLocation.Width = 1.125!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 3.8875!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.625!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 4.575!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0.0!
        Me.txtEndTime.Width = 0.55!
        '
        'txtCourse
        '
        Me.txtCourse.DataField = "Course"
        Me.txtCourse.Height = 0.1875!
        Me.txtCourse.Left = 0.0!
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Style = "font-size: 8pt"
        Me.txtCourse.Text = "Course"
        Me.txtCourse.Top = 0.0!
        Me.txtCourse.Width = 0.9375!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.CanGrow = False
        Me.txtEstimatedEnrollment.CanShrink = True
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 5.2!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.0!
        Me.txtEstimatedEnrollment.Width = 0.5625!
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.DataField = "CourseTitle"
        Me.txtCourseTitle.Height = 0.1875!
        Me.txtCourseTitle.Left = 1.625!
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.Style = "font-size: 8pt"
        Me.txtCourseTitle.Text = "CourseTitle"
        Me.txtCourseTitle.Top = 0.0!
        Me.txtCourseTitle.Width = 1.5!
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 1.625!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 8pt"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0.197!
        Me.txtInstructor.Width = 1.5!
        '
        'txtCrossList
        '
        Me.txtCrossList.CanGrow = False
        Me.txtCrossList.CanShrink = True
        Me.txtCrossList.DataField = "CrossList"
        Me.txtCrossList.Height = 0.1875!
        Me.txtCrossList.Left = 7.6375!
        Me.txtCrossList.Name = "txtCrossList"
        Me.txtCrossList.Style = "font-size: 8pt; text-align: center"
        Me.txtCrossList.Text = "CrossList"
        Me.txtCrossList.Top = 0.0!
        Me.txtCrossList.Width = 0.375!
        '
        'txtState
        '
        Me.txtState.CanGrow = False
        Me.txtState.CanShrink = True
        Me.txtState.DataField = "State"
        Me.txtState.Height = 0.1875!
        Me.txtState.Left = 8.062!
        Me.txtState.Name = "txtState"
        Me.txtState.Style = "font-size: 8pt"
        Me.txtState.Text = "Course not cancelled in Banner."
        Me.txtState.Top = 0.0!
        Me.txtState.Width = 1.904666!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.CanGrow = False
        Me.txtActualEnrollment.CanShrink = True
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 5.825!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.0!
        Me.txtActualEnrollment.Width = 0.5625!
        '
        'subPreferences
        '
        Me.subPreferences.CloseBorder = False
        Me.subPreferences.Height = 0.19!
        Me.subPreferences.Left = 2.967!
        Me.subPreferences.Name = "subPreferences"
        Me.subPreferences.Report = Nothing
        Me.subPreferences.ReportName = "SubReport1"
        Me.subPreferences.Top = 0.6210001!
        Me.subPreferences.Width = 7.0!
        '
        'lblPreferences
        '
        Me.lblPreferences.Height = 0.1875!
        Me.lblPreferences.HyperLink = Nothing
        Me.lblPreferences.Left = 0.9440001!
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblPreferences.Text = "Preferences:"
        Me.lblPreferences.Top = 0.6210001!
        Me.lblPreferences.Width = 1.9375!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 2.382!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.414!
        Me.txtNotes.Width = 7.584999!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.Line1})
        Me.PageFooter.Height = 0.4270833!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.125!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1324444!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.125!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.625!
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
        Me.txtNumberOfPages.Left = 7.875!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0625!
        Me.Line1.Width = 10.0!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.0625!
        Me.Line1.Y2 = 0.0625!
        '
        'subHistory
        '
        Me.subHistory.CloseBorder = False
        Me.subHistory.Height = 0.19!
        Me.subHistory.Left = 2.967!
        Me.subHistory.Name = "subHistory"
        Me.subHistory.Report = Nothing
        Me.subHistory.ReportName = "SubReport2"
        Me.subHistory.Top = 0.8380001!
        Me.subHistory.Width = 7.0!
        '
        'lblCourseChanges
        '
        Me.lblCourseChanges.Height = 0.1875!
        Me.lblCourseChanges.HyperLink = Nothing
        Me.lblCourseChanges.Left = 0.9440001!
        Me.lblCourseChanges.Name = "lblCourseChanges"
        Me.lblCourseChanges.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblCourseChanges.Text = "Changes:"
        Me.lblCourseChanges.Top = 0.8380001!
        Me.lblCourseChanges.Width = 1.9375!
        '
        'rptMissedSISChangesReport
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.007!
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
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPreferences, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourseTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCRN As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourse As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourseTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Both boxes sum PageCount, but txtPageNumber's SummaryRunning.All makes it a running count,
    ''' which gives the current page, while txtNumberOfPages gives the total.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCrossList As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Report is Nothing from the designer; Detail_Format gives it a new subreport on every row.
    ''' </summary>
    Friend WithEvents subPreferences As DataDynamics.ActiveReports.SubReport
    Friend WithEvents lblPreferences As DataDynamics.ActiveReports.Label
    Private WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Its Top is set at run time by Detail_Format, so the designer position is only a starting
    ''' value.
    ''' </summary>
    Private WithEvents subHistory As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblCourseChanges As DataDynamics.ActiveReports.Label
#End Region

#Region "Functions"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            ' The date is fetched again for every page footer; if the call throws, the designer's
            ' empty text stays and the page still prints.
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The two hidden page-count boxes are filled by the report engine, and here they are combined
    ''' into one visible "Page x of y" text.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' On the third page of seven this yields "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Stores the key and state fields of the current row for Detail_Format. The data source must
    ''' supply ID, CourseID, RecordState and CourseRecordState.
    ''' </summary>
    Private Sub rptMissedSISChangesReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try

            ' A DBNull or non-numeric value throws here, and the fields after the failing one keep
            ' the previous row's values, which Detail_Format will then use.
            intID = CType(Me.Fields("ID").Value, Integer)
            intCourseID = CType(Me.Fields("CourseID").Value, Integer)
            ' The number is converted to the enum without checking that it is a defined member, so
            ' an undefined value simply compares unequal to Missed later.
            intRecordState = CType(Me.Fields("RecordState").Value, TELLERA.Common.Constants.CampusRecordState)
            intCourseRecordState = CType(Me.Fields("CourseRecordState").Value, TELLERA.Common.Constants.CampusRecordState)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Fills the company name and product label, and applies the user's time format to both time
    ''' columns before any row is printed.
    ''' </summary>
    Private Sub rptMissedSISChangesReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            ' ReportStart fires once before the first FetchData, so every page header and footer
            ' sees these values.
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' The user's time format string is applied to the raw StartTime and EndTime values of
            ' every row.
            txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Runs per row after FetchData, so intID and the two record states belong to this row. The
    ''' Detail controls are reused on every row, so each branch sets visibility, position and
    ''' subreport again rather than relying on the previous row's values.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            ' The one preferences view is re-filtered for each row, so Preferences must be set
            ' before the report runs. Only rows whose CourseDatesID equals this row's ID reach the
            ' subreport.
            dvwPreferences.RowFilter = "CourseDatesID = " & CStr(intID)

            ' A new subreport object is made for each row and bound to the view with the filter
            ' set just above.
            Dim rptSubPreferences As New rptCoursePreferencesReport_Detail

            rptSubPreferences.DataSource = dvwPreferences

            subPreferences.Report = rptSubPreferences

            ' Count reflects the filtered rows, so when no CourseDatesID matches this row's ID,
            ' Count is 0 and the label and subreport hide together.
            lblPreferences.Visible = dvwPreferences.Count > 0
            subPreferences.Visible = dvwPreferences.Count > 0

            ' History is shown only when the section or its course is Missed. Other rows clear the
            ' history subreport in the Else branch.
            If intRecordState = TELLERA.Common.Constants.CampusRecordState.Missed OrElse intCourseRecordState = TELLERA.Common.Constants.CampusRecordState.Missed Then

                ' A fresh view is fetched for each Missed row, keyed by this row's course and ID,
                ' so the date filter added below never builds up across rows.
                Dim dvwHistory As DataView = TELLERA.Common.LocalList.CourseHistory(intCourseID, intID, False)

                ' MinValue means no date was chosen, so every history row is kept.
                If HistoryDateSince <> System.DateTime.MinValue Then
                    ' The date test is appended with AND so that any filter CourseHistory already
                    ' set on the view is kept.
                    If dvwHistory.RowFilter = String.Empty Then
                        ' Invariant culture fixes the text as month/day/year with 24-hour time
                        ' whatever the user's locale, which is the form a DataView expression
                        ' reads between # signs.
                        dvwHistory.RowFilter = "Date > #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                    Else
                        dvwHistory.RowFilter &= " AND Date > #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                    End If
                End If

                Dim rptSubHistory As New rptCourseChanges_History
                rptSubHistory.DataSource = dvwHistory

                subHistory.Report = rptSubHistory

                ' When the date filter removes every entry, Count is 0 and both the label and the
                ' subreport are hidden.
                subHistory.Visible = dvwHistory.Count > 0
                lblCourseChanges.Visible = dvwHistory.Count > 0

                ' The changes block stacks under the preferences block. For example, 0.621 + 0.19
                ' puts subHistory at 0.811. With no preferences, it moves up into their slot
                ' instead of leaving a gap.
                If subPreferences.Visible Then
                    lblCourseChanges.Top = lblPreferences.Top + subPreferences.Height
                    subHistory.Top = subPreferences.Top + subPreferences.Height
                Else
                    lblCourseChanges.Top = lblPreferences.Top
                    subHistory.Top = subPreferences.Top
                End If

            Else

                ' The Top values set on earlier rows are left as they are, because both controls
                ' are hidden here.
                lblCourseChanges.Visible = False
                ' The report is dropped as well as hidden, so a previous row's history cannot
                ' carry over.
                subHistory.Report = Nothing
                subHistory.Visible = False

            End If

        Catch ex As Exception

            ' An error at any step goes to ErrorHandler, and controls not yet reached keep the
            ' settings made for the previous row.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

        End Try

    End Sub

#End Region

End Class
