' Prints a landscape listing of one term's course sections, where each section row carries its own
' list of preferences drawn from a separate view through a subreport. The caller sets Term,
' ReportComment and Preferences before running the report. ReportStart then fills the header and
' footer labels and the time formats. For each record, FetchData stores the row's ID, and
' Detail_Format uses that ID to filter the preferences view and attach a fresh detail subreport,
' so FetchData must run before Detail_Format for the same record. Every event handler catches its
' exceptions and passes them to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Landscape report of one term's course sections, grouped by UnitDescription and then by
''' Instructor. The groups break whenever the field value changes, so the data source must be sorted
''' by unit and then by instructor, or a unit or instructor will be printed more than once.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Public Class rptCoursePreferencesReportByUnitByInstructor
    Inherits DataDynamics.ActiveReports.ActiveReport
#Region " Class Level Variables"
    ''' <summary>
    ''' Returned by ReportName. It is separate from lblReportName.Text, which is set to the same
    ''' words in InitializeComponent, so renaming the report means changing both.
    ''' </summary>
    Private strReportName As String = "Course Preferences Report"

    ''' <summary>
    ''' Supplied by the caller through Preferences before the report runs. If it is never set, every
    ''' detail row fails in Detail_Format and no preferences are shown.
    ''' </summary>
    Private dvwPreferences As DataView

    ''' <summary>
    ''' Holds the current record's ID between FetchData and Detail_Format.
    ''' </summary>
    Private intID As Integer
#End Region

    ''' <summary>
    ''' InitializeComponent creates the controls that the ReportComment and Term setters write to,
    ''' so those setters only work after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' Components are released only on an explicit dispose (disposing True). The base class is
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCoursePreferencesReportByUnitByInstructor))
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
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDays = New DataDynamics.ActiveReports.TextBox
        Me.txtCRN = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtCrossList = New DataDynamics.ActiveReports.TextBox
        Me.txtState = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.subPreferences = New DataDynamics.ActiveReports.SubReport
        Me.lblChanges = New DataDynamics.ActiveReports.Label
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.ghUnit = New DataDynamics.ActiveReports.GroupHeader
        Me.txtUnitDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfUnit = New DataDynamics.ActiveReports.GroupFooter
        Me.ghInstructor = New DataDynamics.ActiveReports.GroupHeader
        Me.gfInstructor = New DataDynamics.ActiveReports.GroupFooter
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
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblEvent, Me.lblLocation, Me.lblCourse, Me.Label8, Me.Label9, Me.Label2, Me.Label3, Me.Label1, Me.Label4, Me.Label5, Me.lblTerm, Me.Line5, Me.txtReportComment})
        Me.PageHeader.Height = 1.083333!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Scheduling Co."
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
        Me.lblReportName.Text = "Course Preferences Report"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.Height = 0.1875!
        Me.lblCourseTitle.HyperLink = Nothing
        Me.lblCourseTitle.Left = 1.625!
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourseTitle.Text = "Course Title"
        Me.lblCourseTitle.Top = 0.875!
        Me.lblCourseTitle.Width = 1.5!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 3.187!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Days"
        Me.lblEvent.Top = 0.8750001!
        Me.lblEvent.Width = 0.625!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 6.437!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 0.8750001!
        Me.lblLocation.Width = 1.125!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Course"
        Me.lblCourse.Top = 0.875!
        Me.lblCourse.Width = 0.9375!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "CRN"
        Me.Label8.Top = 0.875!
        Me.Label8.Width = 0.5625!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.187!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Est Enroll"
        Me.Label9.Top = 0.8750001!
        Me.Label9.Width = 0.5625!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.8745!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 0.8750001!
        Me.Label2.Width = 0.625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.562!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 0.8750001!
        Me.Label3.Width = 0.55!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 7.6245!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "XList"
        Me.Label1.Top = 0.8750001!
        Me.Label1.Width = 0.375!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 8.062!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "State"
        Me.Label4.Top = 0.8750001!
        Me.Label4.Width = 0.5916662!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.812!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Act Enroll"
        Me.Label5.Top = 0.8750001!
        Me.Label5.Width = 0.5625!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.38!
        Me.lblTerm.Width = 10.0!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.0625!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 1.0625!
        Me.Line5.Y2 = 1.0625!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.625!
        Me.txtReportComment.Width = 6.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtCRN, Me.txtLocation, Me.txtStartTime, Me.txtEndTime, Me.txtCourse, Me.txtEstimatedEnrollment, Me.txtCourseTitle, Me.txtCrossList, Me.txtState, Me.txtActualEnrollment, Me.subPreferences, Me.lblChanges, Me.txtNotes})
        Me.Detail.Height = 0.59375!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 3.187!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 8pt"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0!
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
        Me.txtCRN.Top = 0!
        Me.txtCRN.Width = 0.5625!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "Room"
        Me.txtLocation.Height = 0.1875!
        Me.txtLocation.Left = 6.437!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "Room"
        Me.txtLocation.Top = 0!
        Me.txtLocation.Width = 1.125!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 3.8745!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0!
        Me.txtStartTime.Width = 0.625!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 4.562!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0!
        Me.txtEndTime.Width = 0.55!
        '
        'txtCourse
        '
        Me.txtCourse.DataField = "Course"
        Me.txtCourse.Height = 0.1875!
        Me.txtCourse.Left = 0!
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Style = "font-size: 8pt"
        Me.txtCourse.Text = "Course"
        Me.txtCourse.Top = 0!
        Me.txtCourse.Width = 0.9375!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.CanGrow = False
        Me.txtEstimatedEnrollment.CanShrink = True
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 5.187!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0!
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
        Me.txtCourseTitle.Top = 0!
        Me.txtCourseTitle.Width = 1.5!
        '
        'txtCrossList
        '
        Me.txtCrossList.CanGrow = False
        Me.txtCrossList.CanShrink = True
        Me.txtCrossList.DataField = "CrossList"
        Me.txtCrossList.Height = 0.1875!
        Me.txtCrossList.Left = 7.6245!
        Me.txtCrossList.Name = "txtCrossList"
        Me.txtCrossList.Style = "font-size: 8pt; text-align: center"
        Me.txtCrossList.Text = "CrossList"
        Me.txtCrossList.Top = 0!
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
        Me.txtState.Text = "State"
        Me.txtState.Top = 0!
        Me.txtState.Width = 0.5916662!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.CanGrow = False
        Me.txtActualEnrollment.CanShrink = True
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 5.812!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0!
        Me.txtActualEnrollment.Width = 0.5625!
        '
        'subPreferences
        '
        Me.subPreferences.CloseBorder = False
        Me.subPreferences.Height = 0.19!
        Me.subPreferences.Left = 3.625!
        Me.subPreferences.Name = "subPreferences"
        Me.subPreferences.Report = Nothing
        Me.subPreferences.ReportName = "SubReport1"
        Me.subPreferences.Top = 0.394!
        Me.subPreferences.Width = 5.5!
        '
        'lblChanges
        '
        Me.lblChanges.Height = 0.1875!
        Me.lblChanges.HyperLink = Nothing
        Me.lblChanges.Left = 1.625!
        Me.lblChanges.Name = "lblChanges"
        Me.lblChanges.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblChanges.Text = "Preferences:"
        Me.lblChanges.Top = 0.394!
        Me.lblChanges.Width = 1.9375!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 3.292!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.197!
        Me.txtNotes.Width = 6.674999!
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 0.104!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 10pt; font-weight: bold"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0.03!
        Me.txtInstructor.Width = 2.885!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.Line1})
        Me.PageFooter.Height = 0.4270833!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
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
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0625!
        Me.Line1.Width = 10.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.0625!
        Me.Line1.Y2 = 0.0625!
        '
        'ghUnit
        '
        Me.ghUnit.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnitDescription})
        Me.ghUnit.DataField = "UnitDescription"
        Me.ghUnit.Height = 0.25!
        Me.ghUnit.Name = "ghUnit"
        '
        'txtUnitDescription
        '
        Me.txtUnitDescription.DataField = "UnitDescription"
        Me.txtUnitDescription.Height = 0.1875!
        Me.txtUnitDescription.Left = 0!
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.Style = "font-weight: bold"
        Me.txtUnitDescription.Text = "UnitDescription"
        Me.txtUnitDescription.Top = 0.03!
        Me.txtUnitDescription.Width = 2.8125!
        '
        'gfUnit
        '
        Me.gfUnit.Height = 0!
        Me.gfUnit.Name = "gfUnit"
        '
        'ghInstructor
        '
        Me.ghInstructor.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInstructor})
        Me.ghInstructor.DataField = "Instructor"
        Me.ghInstructor.Height = 0.25!
        Me.ghInstructor.Name = "ghInstructor"
        '
        'gfInstructor
        '
        Me.gfInstructor.Height = 0!
        Me.gfInstructor.Name = "gfInstructor"
        '
        'rptCoursePreferencesReportByUnitByInstructor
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
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghUnit)
        Me.Sections.Add(Me.ghInstructor)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfInstructor)
        Me.Sections.Add(Me.gfUnit)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
                    "nt-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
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
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourseTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Each column heading lines up with its detail text box by sharing Left and Width; for
    ''' example, "CRN" and txtCRN both sit at Left 1.0 with Width 0.5625. Moving a column means
    ''' moving both controls.
    ''' </summary>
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
    ''' Both page boxes are hidden and use the PageCount summary. txtPageNumber runs over the whole
    ''' report, giving the current page, while txtNumberOfPages gives the total.
    ''' PageFooter_BeforePrint copies both into lblPages.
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
    ''' Its Report is Nothing at design time. Detail_Format gives it a new subreport for every
    ''' section row.
    ''' </summary>
    Friend WithEvents subPreferences As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblChanges As DataDynamics.ActiveReports.Label
    Private WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The sections are added in the order unit header, instructor header, detail, instructor
    ''' footer, unit footer, so instructors nest inside units. Both footers have height 0 and print
    ''' nothing.
    ''' </summary>
    Private WithEvents ghUnit As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfUnit As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtUnitDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghInstructor As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfInstructor As DataDynamics.ActiveReports.GroupFooter

#Region " Properties "
    ''' <summary>
    ''' Get the Report's Name
    ''' </summary>
    ''' <value>Read Only</value>
    ''' <remarks></remarks>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Writes straight into the page header's text box, which has no DataField, so the same comment
    ''' appears on every page.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets the centred header label, which spans the full 10-inch print width.
    ''' </summary>
    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The view needs a numeric CourseDatesID column for the per-row filter in Detail_Format.
    ''' </summary>
    Public WriteOnly Property Preferences() As DataView
        Set(ByVal Value As DataView)
            ' Only a reference is kept. Because Detail_Format replaces RowFilter for each row, the
            ' caller's view is left filtered to the last printed section's ID after the run.
            dvwPreferences = Value
        End Set
    End Property
#End Region

#Region " Page Footer "
    ''' <summary>
    ''' The footer date label is refilled each time a page footer is formatted.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            ' Report Footer
            lblReportFooterDate.Text = GetReportFooterDate()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the two hidden summary boxes into one label, for example "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Event Handlers "
    ''' <summary>
    ''' Occurs when Data is fetched
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="eArgs"></param>
    ''' <remarks></remarks>
    Private Sub rptCoursePreferencesReportByUnitByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' Reads the ID column of the record just fetched. Detail_Format relies on this value for
        ' the same record.
        Try
            ' If ID is null or not numeric, CInt throws and intID keeps the previous row's value.
            ' That row would then show the previous section's preferences.
            intID = CInt(Fields.Item("ID").Value)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any section is formatted, so the values set here apply to every page and
    ''' every row.
    ''' </summary>
    Private Sub rptCoursePreferencesReportByUnitByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try

            ' Replaces the designer's placeholder company name with the configured one.
            lblCompanyName.Text = TELLERASettings.CompanyName

            ' Get which Product will be using This
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            ' Set at report start so that every detail row uses the current user's time format.
            txtStartTime.OutputFormat = TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERAUser.FormatTime

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If the Preferences view was never set, dvwPreferences is Nothing. The filter line then
    ''' throws and ErrorHandler receives the exception, so no subreport is attached for that row.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try

            ' The shared view is re-filtered for every section, for example "CourseDatesID = 42",
            ' so the subreport lists only that section's preferences.
            dvwPreferences.RowFilter = "CourseDatesID = " & intID

            ' A new subreport instance is created for each row rather than one being reused across
            ' rows.
            Dim rptPrefs As New rptCoursePreferencesReport_Detail
            rptPrefs.DataSource = dvwPreferences
            ' Assigning a new report replaces the previous row's subreport on the shared SubReport
            ' control.
            subPreferences.Report = rptPrefs


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
