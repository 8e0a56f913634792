''' <summary>
''' Lays out a landscape ActiveReports report that lists course sections, grouped by unit and then
''' by instructor, with column captions in the page header and a date and page count in the page
''' footer. Callers set Term, ReportComment, ShowUDFs and ShowAll before the report runs.
''' ReportStart fills the company name, product name and the user's date and time formats. For each
''' record, FetchData stores the CourseID, and Detail_Format uses it to attach a subreport of that
''' course's user-defined fields. When ShowAll is on, Detail_Format also bolds the rows whose
''' Violation field is true, using two fonts it caches on this instance and releases in Dispose.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTimeBlockViolationsByUnitByInstructor
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first because the Term and ReportComment setters write straight
    ''' to controls it creates; before it runs those fields are Nothing.
    ''' </summary>
    Public Sub New()


        InitializeComponent()


    End Sub


    ''' <summary>
    ''' Releases the designer components and the two cached fonts, but only on the disposing path; a
    ''' finalizer-style call with disposing False leaves all of them to the base class.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        ' The fonts exist only if at least one detail row was formatted with ShowAll on, so either
        ' can still be Nothing here.
        If disposing AndAlso fntRegular IsNot Nothing Then fntRegular.Dispose()
        If disposing AndAlso fntBold IsNot Nothing Then fntBold.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' Writes straight to the header text box, replacing its "ReportComment" placeholder.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value

        End Set
    End Property

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTimeBlockViolationsByUnitByInstructor))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportName = New DataDynamics.ActiveReports.Label()
        Me.lblCourseTitle = New DataDynamics.ActiveReports.Label()
        Me.lblEvent = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.lblCourse = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.lblTerm = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtCRN = New DataDynamics.ActiveReports.TextBox()
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox()
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox()
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtCrossList = New DataDynamics.ActiveReports.TextBox()
        Me.txtState = New DataDynamics.ActiveReports.TextBox()
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourseType = New DataDynamics.ActiveReports.TextBox()
        Me.txtCreditHours = New DataDynamics.ActiveReports.TextBox()
        Me.lblUDFs = New DataDynamics.ActiveReports.Label()
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport()
        Me.txtStartDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtEndDate = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.ghInstructor = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox()
        Me.gfInstructor = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghUnit = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtUnitDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfUnit = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label7, Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblEvent, Me.lblLocation, Me.lblCourse, Me.Label9, Me.Label2, Me.Label3, Me.Label1, Me.Label4, Me.lblTerm, Me.Label5, Me.txtReportComment, Me.Label6, Me.Label8, Me.Line5})
        Me.PageHeader.Height = 1.322917!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label7
        '
        Me.Label7.Height = 0.3125!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.5!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label7.Text = "Credit Hours"
        Me.Label7.Top = 1.0!
        Me.Label7.Width = 0.375!
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Scheduling Ltd."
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
        Me.lblReportName.Text = "Time Block Violations"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.Height = 0.188!
        Me.lblCourseTitle.HyperLink = Nothing
        Me.lblCourseTitle.Left = 1.115!
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourseTitle.Text = "Course Title"
        Me.lblCourseTitle.Top = 1.125!
        Me.lblCourseTitle.Width = 1.41!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 4.749001!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Days"
        Me.lblEvent.Top = 1.125!
        Me.lblEvent.Width = 0.625!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 7.24!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 1.125!
        Me.lblLocation.Width = 1.1975!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0.0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Course/CRN"
        Me.lblCourse.Top = 1.125!
        Me.lblCourse.Width = 1.0625!
        '
        'Label9
        '
        Me.Label9.Height = 0.375!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 6.718!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Est/Act Enroll"
        Me.Label9.Top = 0.938!
        Me.Label9.Width = 0.469!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 5.436501!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 1.125!
        Me.Label2.Width = 0.625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.124001!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 1.125!
        Me.Label3.Width = 0.55!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 8.9375!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "XList"
        Me.Label1.Top = 1.125!
        Me.Label1.Width = 0.375!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 9.375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "State"
        Me.Label4.Top = 1.125!
        Me.Label4.Width = 0.5916662!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.HyperLink = Nothing
        Me.lblTerm.Left = 0.0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Top = 0.375!
        Me.lblTerm.Width = 10.0!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.583!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold"
        Me.Label5.Text = "Course Type"
        Me.Label5.Top = 1.125!
        Me.Label5.Width = 0.75!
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
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.387!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Start Date"
        Me.Label6.Top = 1.125!
        Me.Label6.Width = 0.6125011!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.074!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "End Date"
        Me.Label8.Top = 1.125!
        Me.Label8.Width = 0.6125011!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.3125!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 1.3125!
        Me.Line5.Y2 = 1.3125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtCRN, Me.txtLocation, Me.txtStartTime, Me.txtEndTime, Me.txtCourse, Me.txtEstimatedEnrollment, Me.txtCourseTitle, Me.txtCrossList, Me.txtState, Me.txtActualEnrollment, Me.txtNotes, Me.txtCourseType, Me.txtCreditHours, Me.lblUDFs, Me.subUDFs, Me.txtStartDate, Me.txtEndDate})
        Me.Detail.Height = 0.78125!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.166!
        Me.txtDays.Left = 4.749001!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 8pt"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0.0!
        Me.txtDays.Width = 0.625!
        '
        'txtCRN
        '
        Me.txtCRN.DataField = "CRN"
        Me.txtCRN.Height = 0.166!
        Me.txtCRN.Left = 0.007!
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Style = "font-size: 8pt"
        Me.txtCRN.Text = "CRN"
        Me.txtCRN.Top = 0.197!
        Me.txtCRN.Width = 1.055!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "Room"
        Me.txtLocation.Height = 0.1875!
        Me.txtLocation.Left = 7.24!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "Room"
        Me.txtLocation.Top = 0.0!
        Me.txtLocation.Width = 1.1975!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.166!
        Me.txtStartTime.Left = 5.436501!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.0!
        Me.txtStartTime.Width = 0.625!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.166!
        Me.txtEndTime.Left = 6.124001!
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
        Me.txtCourse.Width = 1.0625!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.CanGrow = False
        Me.txtEstimatedEnrollment.CanShrink = True
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.166!
        Me.txtEstimatedEnrollment.Left = 6.718!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.0!
        Me.txtEstimatedEnrollment.Width = 0.4689999!
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.DataField = "CourseTitle"
        Me.txtCourseTitle.Height = 0.1875!
        Me.txtCourseTitle.Left = 1.115!
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.Style = "font-size: 8pt"
        Me.txtCourseTitle.Text = "CourseTitle"
        Me.txtCourseTitle.Top = 0.0!
        Me.txtCourseTitle.Width = 1.41!
        '
        'txtCrossList
        '
        Me.txtCrossList.CanGrow = False
        Me.txtCrossList.CanShrink = True
        Me.txtCrossList.DataField = "CrossList"
        Me.txtCrossList.Height = 0.166!
        Me.txtCrossList.Left = 8.9375!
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
        Me.txtState.Height = 0.166!
        Me.txtState.Left = 9.375!
        Me.txtState.Name = "txtState"
        Me.txtState.Style = "font-size: 8pt"
        Me.txtState.Text = "State"
        Me.txtState.Top = 0.0!
        Me.txtState.Width = 0.5916662!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.CanGrow = False
        Me.txtActualEnrollment.CanShrink = True
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.166!
        Me.txtActualEnrollment.Left = 6.718!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.1975!
        Me.txtActualEnrollment.Width = 0.4689999!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 2.25!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.385!
        Me.txtNotes.Width = 7.6875!
        '
        'txtCourseType
        '
        Me.txtCourseType.DataField = "CourseType"
        Me.txtCourseType.Height = 0.166!
        Me.txtCourseType.Left = 2.583!
        Me.txtCourseType.Name = "txtCourseType"
        Me.txtCourseType.Style = "font-size: 8pt"
        Me.txtCourseType.Text = "CourseType"
        Me.txtCourseType.Top = 0.0!
        Me.txtCourseType.Width = 0.75!
        '
        'txtCreditHours
        '
        Me.txtCreditHours.CanGrow = False
        Me.txtCreditHours.CanShrink = True
        Me.txtCreditHours.DataField = "CreditHours"
        Me.txtCreditHours.Height = 0.1875!
        Me.txtCreditHours.Left = 8.5!
        Me.txtCreditHours.Name = "txtCreditHours"
        Me.txtCreditHours.Style = "font-size: 8pt; text-align: center"
        Me.txtCreditHours.Text = "CreditHours"
        Me.txtCreditHours.Top = 0.0!
        Me.txtCreditHours.Width = 0.375!
        '
        'lblUDFs
        '
        Me.lblUDFs.Height = 0.1875!
        Me.lblUDFs.HyperLink = Nothing
        Me.lblUDFs.Left = 2.25!
        Me.lblUDFs.Name = "lblUDFs"
        Me.lblUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblUDFs.Text = "User Defined Fields:"
        Me.lblUDFs.Top = 0.5725!
        Me.lblUDFs.Width = 1.4375!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 3.75!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = "SubReport1"
        Me.subUDFs.Top = 0.5725!
        Me.subUDFs.Width = 6.1875!
        '
        'txtStartDate
        '
        Me.txtStartDate.DataField = "StartDate"
        Me.txtStartDate.Height = 0.1875!
        Me.txtStartDate.Left = 3.387!
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Style = "font-size: 8pt; text-align: right"
        Me.txtStartDate.Text = "StartDate"
        Me.txtStartDate.Top = 0.0!
        Me.txtStartDate.Width = 0.6125011!
        '
        'txtEndDate
        '
        Me.txtEndDate.DataField = "EndDate"
        Me.txtEndDate.Height = 0.1875!
        Me.txtEndDate.Left = 4.074!
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Style = "font-size: 8pt; text-align: right"
        Me.txtEndDate.Text = "EndDate"
        Me.txtEndDate.Top = 0.0!
        Me.txtEndDate.Width = 0.6125011!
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
        'ghInstructor
        '
        Me.ghInstructor.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInstructor})
        Me.ghInstructor.DataField = "Instructor"
        Me.ghInstructor.Height = 0.3125!
        Me.ghInstructor.Name = "ghInstructor"
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 0.0625!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-weight: bold"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0.0625!
        Me.txtInstructor.Width = 2.8125!
        '
        'gfInstructor
        '
        Me.gfInstructor.Height = 0.0!
        Me.gfInstructor.Name = "gfInstructor"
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
        Me.txtUnitDescription.Left = 0.0!
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.Style = "font-weight: bold"
        Me.txtUnitDescription.Text = "UnitDescription"
        Me.txtUnitDescription.Top = 0.03!
        Me.txtUnitDescription.Width = 2.8125!
        '
        'gfUnit
        '
        Me.gfUnit.Height = 0.0!
        Me.gfUnit.Name = "gfUnit"
        '
        'rptTimeBlockViolationsByUnitByInstructor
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourseTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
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
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCrossList As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ghInstructor As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfInstructor As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCourseType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCreditHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUDFs As DataDynamics.ActiveReports.Label
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    ''' <summary>
    ''' Unlike the Friend controls above, these caption and date controls can be reached only from
    ''' inside this class.
    ''' </summary>
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The two date boxes get their OutputFormat in ReportStart, so their display depends on the
    ''' current user's short date format.
    ''' </summary>
    Private WithEvents txtStartDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEndDate As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' ghUnit is added before ghInstructor, so instructors group within each unit. The data should
    ''' come sorted by UnitDescription and then Instructor, or a header repeats whenever the value
    ''' changes back.
    ''' </summary>
    Private WithEvents ghUnit As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents txtUnitDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents gfUnit As DataDynamics.ActiveReports.GroupFooter

    ''' <summary>
    ''' The page header label carries its own copy of this text from the designer, so changing one
    ''' does not change the other.
    ''' </summary>
    Private strReportName As String = "Time Block Violations"
    ''' <summary>
    ''' Holds the current record's CourseID between FetchData and Detail_Format; it is overwritten
    ''' on every record.
    ''' </summary>
    Private intCourseID As Integer

#End Region

    ''' <summary>
    ''' Defaults to False, so the user-defined-fields label and subreport stay hidden unless
    ''' ShowUDFs is set.
    ''' </summary>
    Private blnShowUDFs As Boolean
    ''' <summary>
    ''' Both fonts are created on the first detail row formatted with ShowAll on and reused for
    ''' every later row; this report owns them and disposes them.
    ''' </summary>
    Private fntRegular As Font
    Private fntBold As Font

    ''' <summary>
    ''' Returns a fixed string; nothing in this class assigns strReportName after construction.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Replaces the "Term" placeholder text in the page header.
    ''' </summary>
    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)
            ' Must be called after construction and before the report runs, because the header is
            ' laid out from this label's text.
            Me.lblTerm.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Read in Detail_Format, so it must be set before the report runs.
    ''' </summary>
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False and is read on every detail row, so changing it during a run would affect
    ''' only the rows formatted afterwards.
    ''' </summary>
    Public Property ShowAll As Boolean

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            ' The footer date is fetched again for every page.
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate

        Catch ex As Exception
            ' On failure the error is passed to the shared handler and rendering goes on; the
            ' footer date keeps the previous page's text, or the designer's empty text on the
            ' first page.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' txtPageNumber is a running page count, giving the current page, and txtNumberOfPages is the
    ''' total. Both are hidden and only feed this label, for example "Page 3 of 12".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try

            ' Reads the Text of the two hidden summary boxes, so their Visible False setting must
            ' stay; making them visible would print the numbers a second time next to this label.
            Me.lblPages.Text = "Page " + Me.txtPageNumber.Text + " of " + Me.txtNumberOfPages.Text

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per data row; only the CourseID is captured here, and every other field reaches
    ''' the detail controls through DataField binding.
    ''' </summary>
    Private Sub rptTimeBlockViolationsByUnitByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try
            ' FetchData runs before the Detail section formats the same record, so this CourseID
            ' is the one Detail_Format uses to look up that row's user-defined fields.
            intCourseID = Me.Fields("CourseID").Value

        Catch ex As Exception
            ' If CourseID is missing or DBNull, the conversion to Integer throws and intCourseID
            ' keeps the previous record's value, so Detail_Format then looks up fields for that
            ' earlier course.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Time and date formats come from the current user's settings and are applied once, before any
    ''' record is formatted.
    ''' </summary>
    Private Sub rptTimeBlockViolationsByUnitByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            'Fill the report header information

            Me.lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            ' Overwrites the designer's footer text with the product name before any page prints.
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' The format strings come from the user's settings, so the same data prints
            ' differently for different users; both times use FormatTime and both dates use
            ' FormatDateShort.
            txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Visibility and fonts are set on every record because section controls keep whatever the
    ''' previous record left on them.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            ' This branch runs on every row, so a row without user-defined fields hides the
            ' subreport even if the row before it showed one.
            If blnShowUDFs Then

                'Prepare the datasource for the subreport
                Dim dvUDFs As DataView = TELLERA.Common.LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.Course, intCourseID, False)

                ' With no user-defined fields, the label is hidden too, so no bare "User Defined
                ' Fields:" heading prints.
                If dvUDFs.Count > 0 Then

                    ' A new subreport instance is built for each record that has user-defined
                    ' fields, bound to that course's view.
                    Dim rptUDF As New rptUDFs

                    'Hook the detail datasource to the subreport
                    rptUDF.DataSource = dvUDFs

                    'Pass the report to the subreport in the master report
                    Me.subUDFs.Report = rptUDF
                    ' The label and subreport are always shown or hidden together, so a heading
                    ' never appears without its values or the reverse.
                    subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If
            Else
                ' With ShowUDFs off, no lookup is made and the CourseID captured in FetchData goes
                ' unused.
                subUDFs.Visible = False
                lblUDFs.Visible = False
            End If

            ' With ShowAll off, no row is bolded and the fonts stay as designed. With it on, the
            ' "Violation" field must be present and convertible to Boolean.
            If ShowAll Then
                ' Both fonts derive from txtNotes, so every restyled column keeps its family and
                ' size and changes only weight. txtNotes itself is never restyled.
                If fntRegular Is Nothing Then fntRegular = New Font(txtNotes.Font, FontStyle.Regular)
                If fntBold Is Nothing Then fntBold = New Font(txtNotes.Font, FontStyle.Bold)

                ' Each call converts the Violation value to Boolean through SetFont's parameter,
                ' and the value is read once per column. Example: a violating row followed by a
                ' normal row gives fifteen bold columns, then fifteen regular ones. A DBNull value
                ' throws on the first call, so that row keeps the previous row's fonts.
                SetFont(Me.Fields("Violation").Value, txtCourse, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtCRN, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtCourseTitle, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtCourseType, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtStartDate, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtEndDate, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtDays, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtStartTime, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtEndTime, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtEstimatedEnrollment, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtActualEnrollment, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtLocation, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtCreditHours, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtCrossList, fntRegular, fntBold)
                SetFont(Me.Fields("Violation").Value, txtState, fntRegular, fntBold)
            End If
        Catch ex As Exception
            ' An exception anywhere above skips the rest of this row's formatting, but the row
            ' still prints with whatever visibility and fonts the controls already had.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both branches assign a font, so a row that follows a violating row is set back to regular.
    ''' </summary>
    Private Sub SetFont(ByVal blnViolation As Boolean, ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal fntRegular As Font, ByVal fntBold As Font)

        ' The caller passes in the cached fonts, so this method never creates or disposes a Font;
        ' each control holds only a reference to one of the shared pair.
        If blnViolation Then
            ctl.Font = fntBold
        Else
            ctl.Font = fntRegular
        End If

    End Sub
End Class
