' Prints a landscape course change listing: each course prints as a header with its fields, custom
' fields and course history, then its meeting-date rows, each with its own history. The caller
' sets Term, ReportComment and the show and hide flags before the run. ReportStart applies the
' user's formats and moves the notes, Added/Changed and subreport rows to match those flags.
' FetchData caches CourseID and CourseDatesID for each record, and the CourseIDHeader and Detail
' Format handlers use them to load history views from LocalList. Those handlers filter the views
' by HistoryDateSince and, optionally, to the latest change per field, then color changed fields
' red and bind new history subreports. The page footer builds its page text from two hidden
' page-count boxes.
Option Explicit On

Imports TELLERA.Common
Imports DataDynamics
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Report grouped by CourseID and then CourseDatesID. The Detail section prints one meeting-dates
''' row, and the CourseID header prints the course fields above its dates.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptCourseChanges2
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is disposed only on a managed dispose call and only when the container
        ' exists. The base dispose runs in both cases.
        If disposing AndAlso Not (Components Is Nothing) Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the report designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail holds one meeting-date row, its notes line and its history subreport. Its visibility
    ''' is switched per course in CourseIDHeader_Format.
    ''' </summary>
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' PageFooter holds the rule lines, the footer date, the product label and the page text, which
    ''' are filled in its Format and BeforePrint handlers.
    ''' </summary>
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCourseChanges2))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportName = New DataDynamics.ActiveReports.Label
        Me.lblCourseTitle = New DataDynamics.ActiveReports.Label
        Me.lblCourse = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblTerm = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDays = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
        Me.subCourseDatesHistory = New DataDynamics.ActiveReports.SubReport
        Me.txtStartDate = New DataDynamics.ActiveReports.TextBox
        Me.txtEndDate = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseType = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseDatesNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseDatesState = New DataDynamics.ActiveReports.TextBox
        Me.lblCourseDatesNotes = New DataDynamics.ActiveReports.Label
        Me.txtCRN = New DataDynamics.ActiveReports.TextBox
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox
        Me.txtCrossList = New DataDynamics.ActiveReports.TextBox
        Me.txtCourseState = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtCreditHours = New DataDynamics.ActiveReports.TextBox
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport
        Me.txtCourseNotes = New DataDynamics.ActiveReports.TextBox
        Me.lblAddedBy = New DataDynamics.ActiveReports.Label
        Me.txtAddedBy = New DataDynamics.ActiveReports.TextBox
        Me.lblDateAdded = New DataDynamics.ActiveReports.Label
        Me.txtDateAdded = New DataDynamics.ActiveReports.TextBox
        Me.lblChangedBy = New DataDynamics.ActiveReports.Label
        Me.txtChangedBy = New DataDynamics.ActiveReports.TextBox
        Me.lblDateChanged = New DataDynamics.ActiveReports.Label
        Me.txtDateChanged = New DataDynamics.ActiveReports.TextBox
        Me.lblCourseNotes = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.CourseIDHeader = New DataDynamics.ActiveReports.GroupHeader
        Me.subCourseHistory = New DataDynamics.ActiveReports.SubReport
        Me.CourseIDFooter = New DataDynamics.ActiveReports.GroupFooter
        Me.CourseDatesIDHeader = New DataDynamics.ActiveReports.GroupHeader
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.CourseDatesIDFooter = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseDatesNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseDatesState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseDatesNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAddedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDateAdded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateAdded, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChangedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDateChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label6, Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblCourse, Me.Label1, Me.Label4, Me.Label5, Me.lblTerm, Me.txtReportComment, Me.Label10, Me.Label11, Me.Label12, Me.Line5})
        Me.PageHeader.Height = 1.322917!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label6
        '
        Me.Label6.Height = 0.3125!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 7.6875!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label6.Text = "Credit Hours"
        Me.Label6.Top = 0.9790003!
        Me.Label6.Width = 0.4379997!
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Company LLC"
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
        Me.lblReportName.Text = "Course Changes"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.Height = 0.1875!
        Me.lblCourseTitle.HyperLink = Nothing
        Me.lblCourseTitle.Left = 2.259!
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourseTitle.Text = "Course Title"
        Me.lblCourseTitle.Top = 1.104!
        Me.lblCourseTitle.Width = 2.054!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Course"
        Me.lblCourse.Top = 1.104!
        Me.lblCourse.Width = 1.208!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 8.188001!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "XList"
        Me.Label1.Top = 1.104!
        Me.Label1.Width = 0.4060001!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 8.645!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "State"
        Me.Label4.Top = 1.104!
        Me.Label4.Width = 1.321666!
        '
        'Label5
        '
        Me.Label5.Height = 0.3125!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 6.072501!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Estimated Enrollment"
        Me.Label5.Top = 0.9790003!
        Me.Label5.Width = 0.7495003!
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
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.27!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold"
        Me.Label10.Text = "CRN"
        Me.Label10.Top = 1.104!
        Me.Label10.Width = 0.9375!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.385!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; font-weight: bold"
        Me.Label11.Text = "Instructor"
        Me.Label11.Top = 1.104!
        Me.Label11.Width = 1.623001!
        '
        'Label12
        '
        Me.Label12.Height = 0.3125!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 6.875501!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Actual Enrollment"
        Me.Label12.Top = 0.9790003!
        Me.Label12.Width = 0.7495!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.2915!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 1.2915!
        Me.Line5.Y2 = 1.2915!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 5.134!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Days"
        Me.lblEvent.Top = 0.083!
        Me.lblEvent.Width = 0.625!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 7.134!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 0.082!
        Me.lblLocation.Width = 1.438!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.8215!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 0.083!
        Me.Label2.Width = 0.625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.509!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 0.083!
        Me.Label3.Width = 0.55!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.772!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Start Date"
        Me.Label7.Top = 0.083!
        Me.Label7.Width = 0.6125011!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.459!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "End Date"
        Me.Label9.Top = 0.083!
        Me.Label9.Width = 0.6125011!
        '
        'Label
        '
        Me.Label.Height = 0.1875!
        Me.Label.HyperLink = Nothing
        Me.Label.Left = 2.52!
        Me.Label.Name = "Label"
        Me.Label.Style = "font-size: 8pt; font-weight: bold"
        Me.Label.Text = "Course Type"
        Me.Label.Top = 0.082!
        Me.Label.Width = 1.187!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtLocation, Me.txtStartTime, Me.txtEndTime, Me.subCourseDatesHistory, Me.txtStartDate, Me.txtEndDate, Me.txtCourseType, Me.txtCourseDatesNotes, Me.txtCourseDatesState, Me.lblCourseDatesNotes})
        Me.Detail.Height = 0.6160833!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 5.134!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 8pt"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0!
        Me.txtDays.Width = 0.625!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "Room"
        Me.txtLocation.Height = 0.1875!
        Me.txtLocation.Left = 7.134!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "Room"
        Me.txtLocation.Top = 0!
        Me.txtLocation.Width = 1.438!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 5.8215!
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
        Me.txtEndTime.Left = 6.509!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0!
        Me.txtEndTime.Width = 0.55!
        '
        'subCourseDatesHistory
        '
        Me.subCourseDatesHistory.CloseBorder = False
        Me.subCourseDatesHistory.Height = 0.19!
        Me.subCourseDatesHistory.Left = 2.967!
        Me.subCourseDatesHistory.Name = "subCourseDatesHistory"
        Me.subCourseDatesHistory.Report = Nothing
        Me.subCourseDatesHistory.ReportName = "SubReport1"
        Me.subCourseDatesHistory.Top = 0.414!
        Me.subCourseDatesHistory.Width = 7.0!
        '
        'txtStartDate
        '
        Me.txtStartDate.DataField = "StartDate"
        Me.txtStartDate.Height = 0.1875!
        Me.txtStartDate.Left = 3.772!
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Style = "font-size: 8pt; text-align: right"
        Me.txtStartDate.Text = "StartDate"
        Me.txtStartDate.Top = 0!
        Me.txtStartDate.Width = 0.6125011!
        '
        'txtEndDate
        '
        Me.txtEndDate.DataField = "EndDate"
        Me.txtEndDate.Height = 0.1875!
        Me.txtEndDate.Left = 4.459!
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Style = "font-size: 8pt; text-align: right"
        Me.txtEndDate.Text = "EndDate"
        Me.txtEndDate.Top = 0!
        Me.txtEndDate.Width = 0.6125011!
        '
        'txtCourseType
        '
        Me.txtCourseType.DataField = "CourseType"
        Me.txtCourseType.Height = 0.1875!
        Me.txtCourseType.Left = 2.52!
        Me.txtCourseType.Name = "txtCourseType"
        Me.txtCourseType.Style = "font-size: 8pt"
        Me.txtCourseType.Text = "CourseType"
        Me.txtCourseType.Top = 0!
        Me.txtCourseType.Width = 1.187!
        '
        'txtCourseDatesNotes
        '
        Me.txtCourseDatesNotes.CanShrink = True
        Me.txtCourseDatesNotes.DataField = "CourseDatesNotes"
        Me.txtCourseDatesNotes.Height = 0.1875!
        Me.txtCourseDatesNotes.Left = 4.072!
        Me.txtCourseDatesNotes.Name = "txtCourseDatesNotes"
        Me.txtCourseDatesNotes.Style = "font-size: 8pt"
        Me.txtCourseDatesNotes.Text = "CourseDatesNotes"
        Me.txtCourseDatesNotes.Top = 0.207!
        Me.txtCourseDatesNotes.Width = 5.895!
        '
        'txtCourseDatesState
        '
        Me.txtCourseDatesState.CanGrow = False
        Me.txtCourseDatesState.CanShrink = True
        Me.txtCourseDatesState.DataField = "CourseDatesState"
        Me.txtCourseDatesState.Height = 0.1875!
        Me.txtCourseDatesState.Left = 8.645!
        Me.txtCourseDatesState.Name = "txtCourseDatesState"
        Me.txtCourseDatesState.Style = "color: Red; font-size: 8pt; font-style: italic"
        Me.txtCourseDatesState.Text = "CourseDatesState"
        Me.txtCourseDatesState.Top = 0!
        Me.txtCourseDatesState.Width = 1.321666!
        '
        'lblCourseDatesNotes
        '
        Me.lblCourseDatesNotes.Height = 0.1875!
        Me.lblCourseDatesNotes.HyperLink = Nothing
        Me.lblCourseDatesNotes.Left = 2.687!
        Me.lblCourseDatesNotes.Name = "lblCourseDatesNotes"
        Me.lblCourseDatesNotes.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblCourseDatesNotes.Text = "Course Dates Notes:"
        Me.lblCourseDatesNotes.Top = 0.207!
        Me.lblCourseDatesNotes.Width = 1.313!
        '
        'txtCRN
        '
        Me.txtCRN.DataField = "CRN"
        Me.txtCRN.Height = 0.1875!
        Me.txtCRN.Left = 1.27!
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Style = "font-size: 8pt"
        Me.txtCRN.Text = "CRN"
        Me.txtCRN.Top = 0!
        Me.txtCRN.Width = 0.9369999!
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
        Me.txtCourse.Width = 1.2085!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.CanGrow = False
        Me.txtEstimatedEnrollment.CanShrink = True
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.187!
        Me.txtEstimatedEnrollment.Left = 6.072001!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.02!
        Me.txtEstimatedEnrollment.Width = 0.7505002!
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.DataField = "CourseTitle"
        Me.txtCourseTitle.Height = 0.1875!
        Me.txtCourseTitle.Left = 2.259!
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.Style = "font-size: 8pt"
        Me.txtCourseTitle.Text = "CourseTitle"
        Me.txtCourseTitle.Top = 0!
        Me.txtCourseTitle.Width = 2.054!
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 4.385!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 8pt"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0!
        Me.txtInstructor.Width = 1.623!
        '
        'txtCrossList
        '
        Me.txtCrossList.CanGrow = False
        Me.txtCrossList.CanShrink = True
        Me.txtCrossList.DataField = "CrossList"
        Me.txtCrossList.Height = 0.1875!
        Me.txtCrossList.Left = 8.188001!
        Me.txtCrossList.Name = "txtCrossList"
        Me.txtCrossList.Style = "font-size: 8pt; text-align: center"
        Me.txtCrossList.Text = "CrossList"
        Me.txtCrossList.Top = 0!
        Me.txtCrossList.Width = 0.4060001!
        '
        'txtCourseState
        '
        Me.txtCourseState.CanGrow = False
        Me.txtCourseState.CanShrink = True
        Me.txtCourseState.DataField = "CourseState"
        Me.txtCourseState.Height = 0.1875!
        Me.txtCourseState.Left = 8.645!
        Me.txtCourseState.Name = "txtCourseState"
        Me.txtCourseState.Style = "color: Red; font-size: 8pt; font-style: italic"
        Me.txtCourseState.Text = "CourseState"
        Me.txtCourseState.Top = 0!
        Me.txtCourseState.Width = 1.321666!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.CanGrow = False
        Me.txtActualEnrollment.CanShrink = True
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 6.875!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0!
        Me.txtActualEnrollment.Width = 0.7495003!
        '
        'txtCreditHours
        '
        Me.txtCreditHours.CanGrow = False
        Me.txtCreditHours.CanShrink = True
        Me.txtCreditHours.DataField = "CreditHours"
        Me.txtCreditHours.Height = 0.1875!
        Me.txtCreditHours.Left = 7.687002!
        Me.txtCreditHours.Name = "txtCreditHours"
        Me.txtCreditHours.Style = "font-size: 8pt; text-align: center"
        Me.txtCreditHours.Text = "CreditHours"
        Me.txtCreditHours.Top = 0!
        Me.txtCreditHours.Width = 0.4379997!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 0!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = "SubReport1"
        Me.subUDFs.Top = 0.622!
        Me.subUDFs.Width = 9.967!
        '
        'txtCourseNotes
        '
        Me.txtCourseNotes.CanShrink = True
        Me.txtCourseNotes.DataField = "CourseNotes"
        Me.txtCourseNotes.Height = 0.1875!
        Me.txtCourseNotes.Left = 1.25!
        Me.txtCourseNotes.Name = "txtCourseNotes"
        Me.txtCourseNotes.Style = "font-size: 8pt"
        Me.txtCourseNotes.Text = "CourseNotes"
        Me.txtCourseNotes.Top = 0.207!
        Me.txtCourseNotes.Width = 6.968!
        '
        'lblAddedBy
        '
        Me.lblAddedBy.Height = 0.1875!
        Me.lblAddedBy.HyperLink = Nothing
        Me.lblAddedBy.Left = 0!
        Me.lblAddedBy.Name = "lblAddedBy"
        Me.lblAddedBy.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblAddedBy.Text = "Added By:"
        Me.lblAddedBy.Top = 0.414!
        Me.lblAddedBy.Width = 1.177!
        '
        'txtAddedBy
        '
        Me.txtAddedBy.DataField = "AddedBy"
        Me.txtAddedBy.Height = 0.1875!
        Me.txtAddedBy.Left = 1.25!
        Me.txtAddedBy.Name = "txtAddedBy"
        Me.txtAddedBy.Style = "font-size: 8pt"
        Me.txtAddedBy.Text = "AddedBy"
        Me.txtAddedBy.Top = 0.414!
        Me.txtAddedBy.Width = 0.9920006!
        '
        'lblDateAdded
        '
        Me.lblDateAdded.Height = 0.1875!
        Me.lblDateAdded.HyperLink = Nothing
        Me.lblDateAdded.Left = 2.376!
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.lblDateAdded.Text = "Date Added:"
        Me.lblDateAdded.Top = 0.414!
        Me.lblDateAdded.Width = 0.7090001!
        '
        'txtDateAdded
        '
        Me.txtDateAdded.DataField = "DateAdded"
        Me.txtDateAdded.Height = 0.1875!
        Me.txtDateAdded.Left = 3.136!
        Me.txtDateAdded.Name = "txtDateAdded"
        Me.txtDateAdded.Style = "font-size: 8pt"
        Me.txtDateAdded.Text = "DateAdded"
        Me.txtDateAdded.Top = 0.414!
        Me.txtDateAdded.Width = 1.115!
        '
        'lblChangedBy
        '
        Me.lblChangedBy.Height = 0.1875!
        Me.lblChangedBy.HyperLink = Nothing
        Me.lblChangedBy.Left = 4.313!
        Me.lblChangedBy.Name = "lblChangedBy"
        Me.lblChangedBy.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblChangedBy.Text = "Changed By:"
        Me.lblChangedBy.Top = 0.414!
        Me.lblChangedBy.Width = 0.7584996!
        '
        'txtChangedBy
        '
        Me.txtChangedBy.DataField = "ChangedBy"
        Me.txtChangedBy.Height = 0.1875!
        Me.txtChangedBy.Left = 5.134!
        Me.txtChangedBy.Name = "txtChangedBy"
        Me.txtChangedBy.Style = "font-size: 8pt"
        Me.txtChangedBy.Text = "ChangedBy"
        Me.txtChangedBy.Top = 0.414!
        Me.txtChangedBy.Width = 0.9920006!
        '
        'lblDateChanged
        '
        Me.lblDateChanged.Height = 0.1875!
        Me.lblDateChanged.HyperLink = Nothing
        Me.lblDateChanged.Left = 6.198001!
        Me.lblDateChanged.Name = "lblDateChanged"
        Me.lblDateChanged.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.lblDateChanged.Text = "Date Changed:"
        Me.lblDateChanged.Top = 0.414!
        Me.lblDateChanged.Width = 0.8430008!
        '
        'txtDateChanged
        '
        Me.txtDateChanged.DataField = "DateChanged"
        Me.txtDateChanged.Height = 0.1875!
        Me.txtDateChanged.Left = 7.103001!
        Me.txtDateChanged.Name = "txtDateChanged"
        Me.txtDateChanged.Style = "font-size: 8pt"
        Me.txtDateChanged.Text = "DateChanged"
        Me.txtDateChanged.Top = 0.414!
        Me.txtDateChanged.Width = 1.115!
        '
        'lblCourseNotes
        '
        Me.lblCourseNotes.Height = 0.1875!
        Me.lblCourseNotes.HyperLink = Nothing
        Me.lblCourseNotes.Left = 0!
        Me.lblCourseNotes.Name = "lblCourseNotes"
        Me.lblCourseNotes.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblCourseNotes.Text = "Course Notes:"
        Me.lblCourseNotes.Top = 0.2069999!
        Me.lblCourseNotes.Width = 1.1775!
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
        'CourseIDHeader
        '
        Me.CourseIDHeader.CanShrink = True
        Me.CourseIDHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subUDFs, Me.txtCourse, Me.txtCRN, Me.txtCourseTitle, Me.txtInstructor, Me.txtEstimatedEnrollment, Me.txtActualEnrollment, Me.txtCreditHours, Me.txtCourseState, Me.txtCrossList, Me.subCourseHistory, Me.lblAddedBy, Me.txtAddedBy, Me.lblDateAdded, Me.txtDateAdded, Me.lblChangedBy, Me.txtChangedBy, Me.lblDateChanged, Me.txtDateChanged, Me.txtCourseNotes, Me.lblCourseNotes})
        Me.CourseIDHeader.DataField = "CourseID"
        Me.CourseIDHeader.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.CourseIDHeader.Height = 1.041667!
        Me.CourseIDHeader.KeepTogether = True
        Me.CourseIDHeader.Name = "CourseIDHeader"
        '
        'subCourseHistory
        '
        Me.subCourseHistory.CloseBorder = False
        Me.subCourseHistory.Height = 0.19!
        Me.subCourseHistory.Left = 0.007!
        Me.subCourseHistory.Name = "subCourseHistory"
        Me.subCourseHistory.Report = Nothing
        Me.subCourseHistory.ReportName = "SubReport1"
        Me.subCourseHistory.Top = 0.83!
        Me.subCourseHistory.Width = 9.96!
        '
        'CourseIDFooter
        '
        Me.CourseIDFooter.Height = 0.1041667!
        Me.CourseIDFooter.Name = "CourseIDFooter"
        '
        'CourseDatesIDHeader
        '
        Me.CourseDatesIDHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label, Me.Label7, Me.Label9, Me.lblEvent, Me.Label2, Me.Label3, Me.lblLocation, Me.Label8, Me.Line2})
        Me.CourseDatesIDHeader.DataField = "CourseDatesID"
        Me.CourseDatesIDHeader.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.CourseDatesIDHeader.Height = 0.3020833!
        Me.CourseDatesIDHeader.KeepTogether = True
        Me.CourseDatesIDHeader.Name = "CourseDatesIDHeader"
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 8.645!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "State"
        Me.Label8.Top = 0.083!
        Me.Label8.Width = 1.321666!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 2.52!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.27!
        Me.Line2.Width = 7.48!
        Me.Line2.X1 = 2.52!
        Me.Line2.X2 = 10.0!
        Me.Line2.Y1 = 0.27!
        Me.Line2.Y2 = 0.27!
        '
        'CourseDatesIDFooter
        '
        Me.CourseDatesIDFooter.Height = 0.15625!
        Me.CourseDatesIDFooter.Name = "CourseDatesIDFooter"
        '
        'rptCourseChanges2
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
        Me.Sections.Add(Me.CourseIDHeader)
        Me.Sections.Add(Me.CourseDatesIDHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.CourseDatesIDFooter)
        Me.Sections.Add(Me.CourseIDFooter)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseDatesNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseDatesState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseDatesNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAddedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateAdded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateAdded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChangedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' The designer text is replaced in ReportStart with the configured company name.
    ''' </summary>
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourseTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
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
    ''' Hidden and set as a running page count, so at print time it holds the current page number
    ''' read by PageFooter_BeforePrint.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Hidden and set as a page count without running, so it holds the total number of pages.
    ''' </summary>
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCrossList As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The displayed state text is compared against three fixed strings in CourseIDHeader_Format to
    ''' choose how the course fields are colored.
    ''' </summary>
    Friend WithEvents txtCourseState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Its text changes only through the Term property. Until then it keeps its designer text.
    ''' </summary>
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Receives a new history subreport for each detail row in Detail_Format, or Nothing when
    ''' history details are hidden.
    ''' </summary>
    Friend WithEvents subCourseDatesHistory As DataDynamics.ActiveReports.SubReport
    ''' <summary>
    ''' Has no DataField, so only the ReportComment property changes what it shows.
    ''' </summary>
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCreditHours As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Its Top, set in ReportStart, is the anchor that CourseIDHeader_Format uses to place the
    ''' course history, whether or not custom fields print.
    ''' </summary>
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents txtCourseNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblAddedBy As DataDynamics.ActiveReports.Label
    Private WithEvents txtAddedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDateAdded As DataDynamics.ActiveReports.Label
    Private WithEvents txtDateAdded As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblChangedBy As DataDynamics.ActiveReports.Label
    Private WithEvents txtChangedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDateChanged As DataDynamics.ActiveReports.Label
    Private WithEvents txtDateChanged As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents txtStartDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEndDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label As DataDynamics.ActiveReports.Label
    Private WithEvents txtCourseType As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtCourseDatesNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblCourseNotes As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Read in Detail_Format and compared against three exact state strings. It shrinks when empty
    ''' and never grows.
    ''' </summary>
    Private WithEvents txtCourseDatesState As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Groups on CourseID and is kept together with its first detail, so a course header does not
    ''' print alone at the foot of a page.
    ''' </summary>
    Private WithEvents CourseIDHeader As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents CourseIDFooter As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Holds the course-level history subreport built for each course in CourseIDHeader_Format.
    ''' </summary>
    Private WithEvents subCourseHistory As DataDynamics.ActiveReports.SubReport
    ''' <summary>
    ''' Groups on CourseDatesID within a course and prints the date column headings and underline.
    ''' It is hidden for a course whose cached dates ID is 0.
    ''' </summary>
    Private WithEvents CourseDatesIDHeader As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents CourseDatesIDFooter As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents lblCourseDatesNotes As DataDynamics.ActiveReports.Label

#Region "Class Constant & Variable Declarations"

    ''' <summary>
    ''' Exposed only through ReportName. lblReportName carries the same wording as separate designer
    ''' text.
    ''' </summary>
    Private strReportName As String = "Course Changes"
    ''' <summary>
    ''' Both IDs belong to the most recently fetched record. FetchData writes them and the Format
    ''' handlers read them.
    ''' </summary>
    Private intCourseDatesID As Integer
    Private intCourseID As Integer
    ''' <summary>
    ''' Passed unchanged to LocalList.CourseDatesHistory2 for every detail row. It has no effect on
    ''' course-level history.
    ''' </summary>
    Private blnShowRoomChanges As Boolean
    Private blnShowUDFs As Boolean
    ''' <summary>
    ''' Turns on the latest-per-field pruning in both the course and the meeting-date history views.
    ''' </summary>
    Private blnLatestChangesOnly As Boolean
    ''' <summary>
    ''' Hides the Added/Changed row and both history subreports, and changes where the custom-fields
    ''' subreport sits.
    ''' </summary>
    Private blnHideHistoryDetails As Boolean
    ''' <summary>
    ''' Read only in ReportStart, so setting it after the report starts does not change the layout.
    ''' </summary>
    Private blnShowNotes As Boolean

#End Region 'Class Constant & Variable Declarations

#Region "Class Properties"

    ''' <summary>
    ''' Has no setter, so the name is always the field's initial value.
    ''' </summary>
    ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal sValue As String)
            ' Written to Value, and the box has no DataField, so data binding does not overwrite
            ' it.
            txtReportComment.Value = sValue
        End Set
    End Property

    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)
            ' Until this is set, the label prints its designer text.
            lblTerm.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The flags below are read in ReportStart or in the Format handlers, so set them before the
    ''' report runs.
    ''' </summary>
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    Public WriteOnly Property ShowRoomChanges() As Boolean
        Set(ByVal Value As Boolean)
            blnShowRoomChanges = Value
        End Set
    End Property

    Public WriteOnly Property ShowLatestChangesOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnLatestChangesOnly = Value
        End Set
    End Property

    Public WriteOnly Property HideHistoryDetails() As Boolean
        Set(ByVal Value As Boolean)
            blnHideHistoryDetails = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other boolean flags, this one can also be read back by the caller.
    ''' </summary>
    Public Property ShowNotes() As Boolean
        Get
            Return blnShowNotes
        End Get
        Set(ByVal Value As Boolean)
            blnShowNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' DateTime.MinValue, the value when never set, means the history is not limited by date.
    ''' </summary>
    Private _HistoryDateSince As DateTime
    ''' <summary>
    ''' Read by both Format handlers and passed to the custom-fields subreport, so all three use one
    ''' date window.
    ''' </summary>
    Public Property HistoryDateSince() As DateTime
        Get
            Return _HistoryDateSince
        End Get
        Set(ByVal Value As DateTime)
            _HistoryDateSince = Value
        End Set
    End Property

#End Region 'Class Properties

#Region "Class Subs & Functions"

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The helper is called on every footer format, so each page shows the value it returns
            ' at that point.
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            ' A failure is passed to ErrorHandler and the event returns, so the footer date keeps
            ' its previous text, which starts empty.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden page-count boxes supply the numbers, one running for the current page
            ' and one for the total.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseChanges2_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' The IDs are cached per fetched row so the Format handlers can look up history and
            ' custom fields for the row being printed.
            intCourseDatesID = Fields("CourseDatesID").Value
            intCourseID = Fields("CourseID").Value
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any section formats, so each position change here alters the designer
    ''' layout and becomes the base the Format handlers build on.
    ''' </summary>
    Private Sub rptCourseChanges2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            ' The company name and product label come from shared settings and replace the
            ' designer text.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' The time, date-time and date formats come from the current user's settings. Each
            ' start and end pair uses the same format, so paired columns always match.
            txtStartTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtDateAdded.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            txtDateChanged.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            txtStartDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort

            ' Notes and history rows are hidden here, and the rows below are moved up to fill the
            ' gap.
            If blnShowNotes = False Then
                lblCourseNotes.Visible = False
                txtCourseNotes.Visible = False
                lblCourseDatesNotes.Visible = False
                txtCourseDatesNotes.Visible = False
            End If

            ' Three layouts result: history hidden with notes shown, history hidden with notes
            ' hidden, and history shown with notes hidden. With both shown, nothing moves.
            If blnHideHistoryDetails Then
                lblAddedBy.Visible = False
                txtAddedBy.Visible = False
                lblDateAdded.Visible = False
                txtDateAdded.Visible = False
                lblChangedBy.Visible = False
                txtChangedBy.Visible = False
                lblDateChanged.Visible = False
                txtDateChanged.Visible = False
                ' With history hidden and notes shown, the notes box takes over the freed row.
                ' Example: height 0.1875 becomes 0.375.
                If blnShowNotes Then txtCourseNotes.Height += txtAddedBy.Height
            ElseIf Not blnShowNotes Then
                ' With history shown and notes hidden, the Added/Changed row moves up into the
                ' notes row at 0.207.
                lblAddedBy.Top = lblCourseNotes.Top
                txtAddedBy.Top = lblCourseNotes.Top
                lblDateAdded.Top = lblCourseNotes.Top
                txtDateAdded.Top = lblCourseNotes.Top
                lblChangedBy.Top = lblCourseNotes.Top
                txtChangedBy.Top = lblCourseNotes.Top
                lblDateChanged.Top = lblCourseNotes.Top
                txtDateChanged.Top = lblCourseNotes.Top
            End If

            ' The custom-fields subreport sits under the last visible row. Example: by default it
            ' sits at 0.414 + 0.1875 = 0.6015. With both notes and history hidden it sits at
            ' 0.207.
            If blnHideHistoryDetails AndAlso Not blnShowNotes Then
                subUDFs.Top = lblCourseNotes.Top
            ElseIf blnHideHistoryDetails Then
                ' Example with history hidden and notes shown: the notes box at 0.207, grown to
                ' 0.375, puts the custom fields at 0.207 + 0.375 = 0.582.
                subUDFs.Top = txtCourseNotes.Top + txtCourseNotes.Height
            Else
                ' Example with history shown and notes hidden: txtAddedBy was moved to 0.207, so
                ' the custom fields sit at 0.207 + 0.1875 = 0.3945.
                subUDFs.Top = txtAddedBy.Top + txtAddedBy.Height
            End If
            ' This is only a starting position. CourseIDHeader_Format places the course history
            ' again, depending on whether custom fields are shown.
            subCourseHistory.Top = subUDFs.Top + subUDFs.Height

            If Not blnShowNotes Then
                ' The dates history moves up from 0.414 to 0.207 when the dates notes row is
                ' hidden.
                subCourseDatesHistory.Top = lblCourseDatesNotes.Top
            End If

        Catch ex As Exception
            ' A failure here skips the remaining layout steps, and those controls keep their
            ' designer positions.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each meeting-date row with the dates ID cached by FetchData. It builds the row's
    ''' history view, applies the date and latest-only filters, colors the row's fields and attaches
    ''' the history subreport.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' The RowFilter checks below handle a view that already carries a filter by keeping it
            ' and adding to it.
            Dim dvHistory As DataView = LocalList.CourseDatesHistory2(intCourseDatesID, blnShowRoomChanges)

            ' The comparison is strict, so a change logged exactly at HistoryDateSince is left
            ' out. Any filter the view already has is kept with AND.
            If HistoryDateSince <> Nothing Then
                ' HistoryDateSince <> Nothing compares against DateTime.MinValue, so an unset
                ' window skips the date filter entirely.
                If dvHistory.RowFilter = String.Empty Then
                    ' The date is written with the invariant culture inside # delimiters, the
                    ' DataView date literal form, so the filter text is the same under any user
                    ' locale.
                    dvHistory.RowFilter = "Date > #" & Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                Else
                    dvHistory.RowFilter &= " AND Date > #" & Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                End If
            End If

            ' The state is matched on its exact display text. Any other wording leaves the row
            ' treated as neither new, cancelled nor edited.
            Dim isCancelled As Boolean = (txtCourseDatesState.Text = "Course Dates Cancelled")
            Dim isNew As Boolean = (txtCourseDatesState.Text = "New Course Dates")
            Dim isEdited As Boolean = (txtCourseDatesState.Text = "Course Dates Edited")

            ' New and cancelled rows highlight every field. Cancelled rows also get strikeout.
            ' Edited rows highlight only the fields found in the history below.
            If isCancelled OrElse isNew Then
                ' Passing isCancelled adds strikeout for a cancelled row. A new row gets plain red
                ' italic.
                HighlightField(txtCourseType, isCancelled)
                HighlightField(txtDays, isCancelled)
                HighlightField(txtStartTime, isCancelled)
                HighlightField(txtEndTime, isCancelled)
                HighlightField(txtStartDate, isCancelled)
                HighlightField(txtEndDate, isCancelled)
                HighlightField(txtLocation, isCancelled)
                HighlightField(txtCourseDatesNotes, isCancelled)
            End If

            ' A nonzero count converts to True.
            If dvHistory.Count Then
                ' This keeps the first row of each Field within a run of rows that share the same
                ' Type. Later rows get Display set to 0 on the underlying data. Which row counts
                ' as latest depends on the order the view returns. The list is cleared only when
                ' Type changes, so a field that shows up again after a different Type starts
                ' counting anew.
                If blnLatestChangesOnly Then
                    ' Type starts at 0, so if the first row's Type is 0 the list is not cleared.
                    ' It is empty at that point either way.
                    Dim Type As Integer
                    Dim sFields As New Generic.List(Of String)
                    Dim drvHistory As DataRowView
                    For Each drvHistory In dvHistory
                        If Type <> drvHistory("Type") Then
                            sFields.Clear()
                            Type = drvHistory("Type")
                        End If
                        ' Example: rows (Type 1, Start Time), (Type 1, Start Time), (Type 2, Start
                        ' Time) keep the first and third, and the second gets Display 0.
                        If sFields.Contains(drvHistory("Field")) Then
                            drvHistory("Display") = 0
                        Else
                            sFields.Add(drvHistory("Field"))
                        End If
                    Next
                    If dvHistory.RowFilter = String.Empty Then
                        ' Rows marked above drop out of the view from here on, so both the
                        ' highlighting loop and the subreport see only the kept rows.
                        dvHistory.RowFilter = "Display <> 0"
                    Else
                        ' The existing filter is wrapped in parentheses so that an OR inside it
                        ' cannot escape the Display test.
                        dvHistory.RowFilter = "(" & dvHistory.RowFilter & ") AND Display <> 0"
                    End If
                End If
                ' The controls are reused for every row, so earlier formatting is cleared first.
                ' Otherwise red from the previous row would carry over.
                If isEdited Then
                    UnhighlightField(txtCourseType)
                    UnhighlightField(txtDays)
                    UnhighlightField(txtStartTime)
                    UnhighlightField(txtEndTime)
                    UnhighlightField(txtStartDate)
                    UnhighlightField(txtEndDate)
                    UnhighlightField(txtLocation)
                    UnhighlightField(txtCourseDatesNotes)
                    ' A field with several kept history rows is highlighted again for each one,
                    ' which just reapplies the same style.
                    For Each drv As DataRowView In dvHistory
                        Select Case drv("Field").ToString()
                            Case "Course Type"
                                HighlightField(txtCourseType)
                            Case "Days of Week"
                                HighlightField(txtDays)
                            Case "Start Time"
                                HighlightField(txtStartTime)
                            Case "End Time"
                                HighlightField(txtEndTime)
                            Case "Start Date"
                                HighlightField(txtStartDate)
                            Case "End Date"
                                HighlightField(txtEndDate)
                            ' The room field is matched by the configured room title, not by a
                            ' fixed name.
                            Case Common.Globals.Variables.TELLERASettings.RoomTitleSingular
                                HighlightField(txtLocation)
                            Case "Notes"
                                HighlightField(txtCourseDatesNotes)
                        End Select
                    Next
                End If
            Else
                ' With no history in range, an edited row prints plain. New and cancelled rows
                ' keep the highlighting set above.
                If Not (isCancelled OrElse isNew) Then
                    UnhighlightField(txtCourseType)
                    UnhighlightField(txtDays)
                    UnhighlightField(txtStartTime)
                    UnhighlightField(txtEndTime)
                    UnhighlightField(txtStartDate)
                    UnhighlightField(txtEndDate)
                    UnhighlightField(txtLocation)
                    UnhighlightField(txtCourseDatesNotes)
                End If
            End If

            If Not blnHideHistoryDetails Then
                ' Each row gets a new history subreport bound to this row's filtered view.
                Dim rptHistory As New rptCourseChanges_History
                rptHistory.DataSource = dvHistory
                subCourseDatesHistory.Report = rptHistory
                subCourseDatesHistory.Visible = True
            Else : subCourseDatesHistory.Report = Nothing
            End If
            ' The count is taken after any latest-only filter, so a row with no remaining entries
            ' shows no subreport.
            If dvHistory.Count = 0 OrElse blnHideHistoryDetails Then subCourseDatesHistory.Visible = False
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per course group with the course ID cached at the latest fetch. It places the
    ''' custom fields and course history, colors the header fields and decides whether the dates
    ''' sections print.
    ''' </summary>
    Private Sub CourseIDHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles CourseIDHeader.Format
        Try
            If blnShowUDFs Then
                ' UDF stands for the course's user-defined fields.
                Dim dvUDFs As DataView = LocalList.UserDefinedFields(Common.Constants.ParentType.Course, intCourseID)
                If dvUDFs.RowFilter = String.Empty Then
                    dvUDFs.RowFilter = "IsChild = 0" 'hide marker groups
                Else
                    dvUDFs.RowFilter = "(" & dvUDFs.RowFilter & ") AND IsChild = 0" 'hide marker groups
                End If

                ' A new subreport is built for each course, with HighlightUDFChanges turned on so
                ' it marks changes within the shared date window.
                Dim rptUDFs As New rptUDFs2
                ' The custom-fields subreport uses the same date window as the history.
                rptUDFs.HighlightUDFChanges = True
                rptUDFs.HistoryDateSince = HistoryDateSince
                rptUDFs.DataSource = dvUDFs
                subUDFs.Report = rptUDFs
                ' The count is taken after the IsChild filter, so a course whose only custom
                ' fields are child rows counts as having none.
                If dvUDFs.Count > 0 Then
                    subUDFs.Visible = True
                    ' The course history moves up into the custom-fields slot whenever that
                    ' subreport is hidden or has no rows.
                    subCourseHistory.Top = subUDFs.Top + subUDFs.Height
                Else
                    subUDFs.Visible = False
                    ' Example with the default layout: custom fields at 0.6015 leave the course
                    ' history at 0.6015 instead of 0.6015 + 0.1875 = 0.789.
                    subCourseHistory.Top = subUDFs.Top
                End If
            Else
                subUDFs.Report = Nothing
                subUDFs.Visible = False
                subCourseHistory.Top = subUDFs.Top
            End If

            ' Course history is loaded by course ID alone. The room-changes flag does not apply at
            ' this level.
            Dim dvHistory As DataView = LocalList.CourseHistory2(intCourseID)

            ' The same date window is applied as for the meeting-date rows: changes strictly after
            ' HistoryDateSince, with any existing filter kept.
            If HistoryDateSince <> Nothing Then
                If dvHistory.RowFilter = String.Empty Then
                    dvHistory.RowFilter = "Date > #" & Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                Else
                    dvHistory.RowFilter &= " AND Date > #" & Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                End If
            End If

            ' This follows the same rules as Detail_Format, applied to the course-level state text
            ' and fields.
            Dim blnCancelled As Boolean = (txtCourseState.Text = "Course Cancelled")
            Dim blnNew As Boolean = (txtCourseState.Text = "New Course")
            Dim blnEdited As Boolean = (txtCourseState.Text = "Course Edited")
            If blnCancelled OrElse blnNew Then
                HighlightField(txtCourse, blnCancelled)
                HighlightField(txtCRN, blnCancelled)
                HighlightField(txtCourseTitle, blnCancelled)
                ' The cancelled flag decides strikeout. Every course field, including CRN and
                ' cross-list, is colored for new and cancelled courses.
                HighlightField(txtInstructor, blnCancelled)
                HighlightField(txtEstimatedEnrollment, blnCancelled)
                HighlightField(txtActualEnrollment, blnCancelled)
                HighlightField(txtCreditHours, blnCancelled)
                HighlightField(txtCrossList, blnCancelled)
                HighlightField(txtCourseNotes, blnCancelled)
            End If
            ' A nonzero count converts to True.
            If dvHistory.Count Then
                ' This uses the same latest-per-Field rule as in Detail_Format. Display is set to
                ' 0 on the course history rows.
                If blnLatestChangesOnly Then
                    Dim Type As Integer
                    Dim sFields As New Generic.List(Of String)
                    Dim drvHistory As DataRowView
                    For Each drvHistory In dvHistory
                        If Type <> drvHistory("Type") Then
                            sFields.Clear()
                            Type = drvHistory("Type")
                        End If
                        If sFields.Contains(drvHistory("Field")) Then
                            drvHistory("Display") = 0
                        Else
                            sFields.Add(drvHistory("Field"))
                        End If
                    Next
                    If dvHistory.RowFilter = String.Empty Then
                        dvHistory.RowFilter = "Display <> 0"
                    Else
                        dvHistory.RowFilter = "(" & dvHistory.RowFilter & ") AND Display <> 0"
                    End If
                End If
                ' The header controls are reused for every course, so all of them are reset before
                ' the changed ones are highlighted.
                If blnEdited Then
                    ' All nine header boxes are reset first, including CRN and cross-list, which
                    ' the loop below never highlights again.
                    UnhighlightField(txtCourse)
                    UnhighlightField(txtCRN)
                    UnhighlightField(txtCourseTitle)
                    UnhighlightField(txtInstructor)
                    UnhighlightField(txtEstimatedEnrollment)
                    UnhighlightField(txtActualEnrollment)
                    UnhighlightField(txtCreditHours)
                    UnhighlightField(txtCrossList)
                    UnhighlightField(txtCourseNotes)
                    For Each drv As DataRowView In dvHistory
                        Select Case drv("Field").ToString()
                            ' Subject, course number and section all share the one Course box. CRN
                            ' and cross-list have no case, so on an edited course they stay plain.
                            Case "Subject", "Course Number", "Section" : HighlightField(txtCourse)
                            Case "Course Title" : HighlightField(txtCourseTitle)
                            Case "Instructor" : HighlightField(txtInstructor)
                            Case "Estimated Enrollment" : HighlightField(txtEstimatedEnrollment)
                            Case "Actual Enrollment" : HighlightField(txtActualEnrollment)
                            Case "Credit Hours" : HighlightField(txtCreditHours)
                            Case "Notes" : HighlightField(txtCourseNotes)
                        End Select
                    Next

                End If
            Else
                ' With no history in range, an edited course prints plain.
                If Not (blnCancelled OrElse blnNew) Then
                    UnhighlightField(txtCourse)
                    UnhighlightField(txtCRN)
                    UnhighlightField(txtCourseTitle)
                    UnhighlightField(txtInstructor)
                    UnhighlightField(txtEstimatedEnrollment)
                    UnhighlightField(txtActualEnrollment)
                    UnhighlightField(txtCreditHours)
                    UnhighlightField(txtCrossList)
                    UnhighlightField(txtCourseNotes)
                End If
            End If

            ' Each course gets a new history subreport bound to its filtered view, unless history
            ' details are hidden.
            If Not blnHideHistoryDetails Then
                Dim rptHistory As New rptCourseChanges_History
                rptHistory.DataSource = dvHistory
                subCourseHistory.Report = rptHistory
                subCourseHistory.Visible = True
            Else : subCourseHistory.Report = Nothing
            End If
            ' The count is taken after any latest-only filter.
            If dvHistory.Count = 0 OrElse blnHideHistoryDetails Then subCourseHistory.Visible = False

            ' A CourseDatesID of 0 hides the dates column headings and the detail row, so the
            ' course prints alone.
            CourseDatesIDHeader.Visible = intCourseDatesID <> 0
            ' These settings stay in place until the next course header runs, so they apply to
            ' every dates group of this course.
            Detail.Visible = intCourseDatesID <> 0

        Catch ex As Exception
            ' A failure here skips the visibility step, so the dates sections keep the setting
            ' from the previous course.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This applies the highlighting used for a changed or new field, without strikeout.
    ''' </summary>
    Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ' Only the two-argument form with True ever adds strikeout. This overload is what the
        ' edited-field loops use.
        HighlightField(ctl, False)
    End Sub
    Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal blnCancelled As Boolean)
        ' Both forms are red italic Arial 8. Cancelled fields also get strikeout.
        If blnCancelled Then ctl.Font = New System.Drawing.Font("Arial", 8, CType(System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Strikeout, System.Drawing.FontStyle)) Else ctl.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Italic)
        ' Setting Font and ForeColor overrides the designer style on the control for every later
        ' print, until UnhighlightField runs on it.
        ctl.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' This restores regular Arial 8 in the system text color, because earlier highlighting
    ''' persists on the reused control.
    ''' </summary>
    Private Sub UnhighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        ' ControlText is a system color, so plain text follows the system setting rather than the
        ' stylesheet's Black.
        ctl.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub

#End Region 'Class Subs & Functions

End Class
