''' <summary>
''' Landscape course list with one group per EstimatedEnrollment value. A new group starts whenever
''' the value changes from one record to the next, so the data must arrive sorted by
''' EstimatedEnrollment for each value to appear only once.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptCourseListByEstimatedEnrollment
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Implements "

	''' <summary>
	''' Returned by ReportName only. The header label has its own "Course List" text, so changing
	''' one does not change the other.
	''' </summary>
	Private strReportName As String = "Course List" ' Report Name
	''' <summary>
	''' Holds the CourseID of the record most recently fetched. FetchData writes it and
	''' Detail_Format reads it to look up that course's user defined fields. It stays 0 until a
	''' fetch converts a CourseID.
	''' </summary>
	Private intCourseID As Integer			' Course ID#
	''' <summary>
	''' Only the ShowUDFs setter writes this flag, and only Detail_Format reads it, so one value
	''' applies to every record in a run.
	''' </summary>
	Private blnShowUDFs As Boolean			' User Defined Fields

#End Region

#Region " Component Designer generated code "

	''' <summary>
	''' InitializeComponent creates every section and control, so the control fields are Nothing
	''' until the constructor returns. Term, ReportComment and ShowUDFs must therefore be set after
	''' construction.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Components is disposed only when disposing is True, which means an explicit Dispose call
	''' rather than finalization. The base call runs in both cases so the ActiveReport can release
	''' its own resources.
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso Components IsNot Nothing Then
			Components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCourseListByEstimatedEnrollment))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Label7 = New DataDynamics.ActiveReports.Label
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.lblReportName = New DataDynamics.ActiveReports.Label
		Me.lblCourseTitle = New DataDynamics.ActiveReports.Label
		Me.lblEvent = New DataDynamics.ActiveReports.Label
		Me.lblLocation = New DataDynamics.ActiveReports.Label
		Me.lblCourse = New DataDynamics.ActiveReports.Label
		Me.Label2 = New DataDynamics.ActiveReports.Label
		Me.Label3 = New DataDynamics.ActiveReports.Label
		Me.Label1 = New DataDynamics.ActiveReports.Label
		Me.Label4 = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.lblTerm = New DataDynamics.ActiveReports.Label
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.Label8 = New DataDynamics.ActiveReports.Label
		Me.Label9 = New DataDynamics.ActiveReports.Label
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtDays = New DataDynamics.ActiveReports.TextBox
		Me.txtCRN = New DataDynamics.ActiveReports.TextBox
		Me.txtLocation = New DataDynamics.ActiveReports.TextBox
		Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
		Me.txtEndTime = New DataDynamics.ActiveReports.TextBox
		Me.txtCourse = New DataDynamics.ActiveReports.TextBox
		Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox
		Me.txtInstructor = New DataDynamics.ActiveReports.TextBox
		Me.txtCrossList = New DataDynamics.ActiveReports.TextBox
		Me.txtState = New DataDynamics.ActiveReports.TextBox
		Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
		Me.txtNotes = New DataDynamics.ActiveReports.TextBox
		Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
		Me.txtCreditHours = New DataDynamics.ActiveReports.TextBox
		Me.subUDFs = New DataDynamics.ActiveReports.SubReport
		Me.lblUDFs = New DataDynamics.ActiveReports.Label
		Me.txtStartDate = New DataDynamics.ActiveReports.TextBox
		Me.txtEndDate = New DataDynamics.ActiveReports.TextBox
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
		Me.lblPages = New DataDynamics.ActiveReports.Label
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
		Me.Line1 = New DataDynamics.ActiveReports.Line
		Me.ghEstimatedEnrollment = New DataDynamics.ActiveReports.GroupHeader
		Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
		Me.gfEstimatedEnrollment = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label7, Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblEvent, Me.lblLocation, Me.lblCourse, Me.Label2, Me.Label3, Me.Label1, Me.Label4, Me.Label5, Me.lblTerm, Me.Label6, Me.txtReportComment, Me.Label8, Me.Label9, Me.Line5})
		Me.PageHeader.Height = 1.208333F
		Me.PageHeader.Name = "PageHeader"
		'
		'Label7
		'
		Me.Label7.Height = 0.3125F
		Me.Label7.HyperLink = Nothing
		Me.Label7.Left = 8.5F
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: center"
		Me.Label7.Text = "Credit Hours"
		Me.Label7.Top = 0.875F
		Me.Label7.Width = 0.375F
		'
		'lblCompanyName
		'
		Me.lblCompanyName.Height = 0.25F
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Left = 0F
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
		Me.lblCompanyName.Text = "Example Company, Inc."
		Me.lblCompanyName.Top = 0.0505F
		Me.lblCompanyName.Width = 3.9375F
		'
		'lblReportName
		'
		Me.lblReportName.Height = 0.25F
		Me.lblReportName.HyperLink = Nothing
		Me.lblReportName.Left = 4.125F
		Me.lblReportName.Name = "lblReportName"
		Me.lblReportName.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
		Me.lblReportName.Text = "Course List"
		Me.lblReportName.Top = 0.05F
		Me.lblReportName.Width = 5.875F
		'
		'lblCourseTitle
		'
		Me.lblCourseTitle.Height = 0.188F
		Me.lblCourseTitle.HyperLink = Nothing
		Me.lblCourseTitle.Left = 1.187F
		Me.lblCourseTitle.Name = "lblCourseTitle"
		Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
		Me.lblCourseTitle.Text = "Course Title/Instructor"
		Me.lblCourseTitle.Top = 1.0F
		Me.lblCourseTitle.Width = 1.41F
		'
		'lblEvent
		'
		Me.lblEvent.Height = 0.1875F
		Me.lblEvent.HyperLink = Nothing
		Me.lblEvent.Left = 4.771F
		Me.lblEvent.Name = "lblEvent"
		Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
		Me.lblEvent.Text = "Days"
		Me.lblEvent.Top = 1.0F
		Me.lblEvent.Width = 0.625F
		'
		'lblLocation
		'
		Me.lblLocation.Height = 0.188F
		Me.lblLocation.HyperLink = Nothing
		Me.lblLocation.Left = 7.385F
		Me.lblLocation.Name = "lblLocation"
		Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
		Me.lblLocation.Text = "Location"
		Me.lblLocation.Top = 1.0F
		Me.lblLocation.Width = 1.045F
		'
		'lblCourse
		'
		Me.lblCourse.Height = 0.1875F
		Me.lblCourse.HyperLink = Nothing
		Me.lblCourse.Left = 0F
		Me.lblCourse.Name = "lblCourse"
		Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
		Me.lblCourse.Text = "Course/CRN"
		Me.lblCourse.Top = 1.0F
		Me.lblCourse.Width = 1.125F
		'
		'Label2
		'
		Me.Label2.Height = 0.1875F
		Me.Label2.HyperLink = Nothing
		Me.Label2.Left = 5.4585F
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label2.Text = "Start Time"
		Me.Label2.Top = 1.0F
		Me.Label2.Width = 0.625F
		'
		'Label3
		'
		Me.Label3.Height = 0.1875F
		Me.Label3.HyperLink = Nothing
		Me.Label3.Left = 6.146F
		Me.Label3.Name = "Label3"
		Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label3.Text = "End Time"
		Me.Label3.Top = 1.0F
		Me.Label3.Width = 0.55F
		'
		'Label1
		'
		Me.Label1.Height = 0.1875F
		Me.Label1.HyperLink = Nothing
		Me.Label1.Left = 8.9375F
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
		Me.Label1.Text = "XList"
		Me.Label1.Top = 1.0F
		Me.Label1.Width = 0.375F
		'
		'Label4
		'
		Me.Label4.Height = 0.1875F
		Me.Label4.HyperLink = Nothing
		Me.Label4.Left = 9.375F
		Me.Label4.Name = "Label4"
		Me.Label4.Style = "font-size: 8pt; font-weight: bold"
		Me.Label4.Text = "State"
		Me.Label4.Top = 1.0F
		Me.Label4.Width = 0.5916662F
		'
		'Label5
		'
		Me.Label5.Height = 0.1875F
		Me.Label5.HyperLink = Nothing
		Me.Label5.Left = 6.771F
		Me.Label5.Name = "Label5"
		Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label5.Text = "Act Enroll"
		Me.Label5.Top = 1.0F
		Me.Label5.Width = 0.5625F
		'
		'lblTerm
		'
		Me.lblTerm.Height = 0.1875F
		Me.lblTerm.HyperLink = Nothing
		Me.lblTerm.Left = 0F
		Me.lblTerm.Name = "lblTerm"
		Me.lblTerm.Style = "font-size: 12pt; font-weight: bold; text-align: center"
		Me.lblTerm.Text = "Term"
		Me.lblTerm.Top = 0.375F
		Me.lblTerm.Width = 10.0F
		'
		'Label6
		'
		Me.Label6.Height = 0.1875F
		Me.Label6.HyperLink = Nothing
		Me.Label6.Left = 2.656F
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "font-size: 8pt; font-weight: bold"
		Me.Label6.Text = "Course Type"
		Me.Label6.Top = 1.0F
		Me.Label6.Width = 0.75F
		'
		'txtReportComment
		'
		Me.txtReportComment.Height = 0.2F
		Me.txtReportComment.Left = 1.75F
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
		Me.txtReportComment.Text = "ReportComment"
		Me.txtReportComment.Top = 0.625F
		Me.txtReportComment.Width = 6.5F
		'
		'Label8
		'
		Me.Label8.Height = 0.1875F
		Me.Label8.HyperLink = Nothing
		Me.Label8.Left = 3.438F
		Me.Label8.Name = "Label8"
		Me.Label8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label8.Text = "Start Date"
		Me.Label8.Top = 1.0F
		Me.Label8.Width = 0.6125011F
		'
		'Label9
		'
		Me.Label9.Height = 0.1875F
		Me.Label9.HyperLink = Nothing
		Me.Label9.Left = 4.105F
		Me.Label9.Name = "Label9"
		Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.Label9.Text = "End Date"
		Me.Label9.Top = 1.0F
		Me.Label9.Width = 0.6125011F
		'
		'Line5
		'
		Me.Line5.Height = 0F
		Me.Line5.Left = 0F
		Me.Line5.LineWeight = 1.0F
		Me.Line5.Name = "Line5"
		Me.Line5.Top = 1.1875F
		Me.Line5.Width = 10.0F
		Me.Line5.X1 = 0F
		Me.Line5.X2 = 10.0F
		Me.Line5.Y1 = 1.1875F
		Me.Line5.Y2 = 1.1875F
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0F
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtCRN, Me.txtLocation, Me.txtStartTime, Me.txtEndTime, Me.txtCourse, Me.txtCourseTitle, Me.txtInstructor, Me.txtCrossList, Me.txtState, Me.txtActualEnrollment, Me.txtNotes, Me.TextBox1, Me.txtCreditHours, Me.subUDFs, Me.lblUDFs, Me.txtStartDate, Me.txtEndDate})
		Me.Detail.Height = 0.8020833F
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'txtDays
		'
		Me.txtDays.DataField = "Days"
		Me.txtDays.Height = 0.166F
		Me.txtDays.Left = 4.771F
		Me.txtDays.Name = "txtDays"
		Me.txtDays.Style = "font-size: 8pt"
		Me.txtDays.Text = "Days"
		Me.txtDays.Top = 0F
		Me.txtDays.Width = 0.625F
		'
		'txtCRN
		'
		Me.txtCRN.DataField = "CRN"
		Me.txtCRN.Height = 0.188F
		Me.txtCRN.Left = 0F
		Me.txtCRN.Name = "txtCRN"
		Me.txtCRN.Style = "font-size: 8pt"
		Me.txtCRN.Text = "CRN"
		Me.txtCRN.Top = 0.197F
		Me.txtCRN.Width = 1.125F
		'
		'txtLocation
		'
		Me.txtLocation.DataField = "Room"
		Me.txtLocation.Height = 0.166F
		Me.txtLocation.Left = 7.385F
		Me.txtLocation.Name = "txtLocation"
		Me.txtLocation.Style = "font-size: 8pt"
		Me.txtLocation.Text = "Room"
		Me.txtLocation.Top = 0F
		Me.txtLocation.Width = 1.0445F
		'
		'txtStartTime
		'
		Me.txtStartTime.DataField = "StartTime"
		Me.txtStartTime.Height = 0.166F
		Me.txtStartTime.Left = 5.4585F
		Me.txtStartTime.Name = "txtStartTime"
		Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
		Me.txtStartTime.Text = "StartTime"
		Me.txtStartTime.Top = 0F
		Me.txtStartTime.Width = 0.625F
		'
		'txtEndTime
		'
		Me.txtEndTime.DataField = "EndTime"
		Me.txtEndTime.Height = 0.166F
		Me.txtEndTime.Left = 6.146F
		Me.txtEndTime.Name = "txtEndTime"
		Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
		Me.txtEndTime.Text = "EndTime"
		Me.txtEndTime.Top = 0F
		Me.txtEndTime.Width = 0.55F
		'
		'txtCourse
		'
		Me.txtCourse.DataField = "Course"
		Me.txtCourse.Height = 0.1875F
		Me.txtCourse.Left = 0F
		Me.txtCourse.Name = "txtCourse"
		Me.txtCourse.Style = "font-size: 8pt"
		Me.txtCourse.Text = "Course"
		Me.txtCourse.Top = 0F
		Me.txtCourse.Width = 1.125F
		'
		'txtCourseTitle
		'
		Me.txtCourseTitle.DataField = "CourseTitle"
		Me.txtCourseTitle.Height = 0.1875F
		Me.txtCourseTitle.Left = 1.187F
		Me.txtCourseTitle.Name = "txtCourseTitle"
		Me.txtCourseTitle.Style = "font-size: 8pt"
		Me.txtCourseTitle.Text = "CourseTitle"
		Me.txtCourseTitle.Top = 0F
		Me.txtCourseTitle.Width = 1.4095F
		'
		'txtInstructor
		'
		Me.txtInstructor.DataField = "Instructor"
		Me.txtInstructor.Height = 0.1875F
		Me.txtInstructor.Left = 1.187F
		Me.txtInstructor.Name = "txtInstructor"
		Me.txtInstructor.Style = "font-size: 8pt"
		Me.txtInstructor.Text = "Instructor"
		Me.txtInstructor.Top = 0.1975F
		Me.txtInstructor.Width = 1.4095F
		'
		'txtCrossList
		'
		Me.txtCrossList.CanGrow = False
		Me.txtCrossList.CanShrink = True
		Me.txtCrossList.DataField = "CrossList"
		Me.txtCrossList.Height = 0.166F
		Me.txtCrossList.Left = 8.9375F
		Me.txtCrossList.Name = "txtCrossList"
		Me.txtCrossList.Style = "font-size: 8pt; text-align: center"
		Me.txtCrossList.Text = "CrossList"
		Me.txtCrossList.Top = 0F
		Me.txtCrossList.Width = 0.375F
		'
		'txtState
		'
		Me.txtState.CanGrow = False
		Me.txtState.CanShrink = True
		Me.txtState.DataField = "State"
		Me.txtState.Height = 0.166F
		Me.txtState.Left = 9.375F
		Me.txtState.Name = "txtState"
		Me.txtState.Style = "font-size: 8pt"
		Me.txtState.Text = "State"
		Me.txtState.Top = 0F
		Me.txtState.Width = 0.5916662F
		'
		'txtActualEnrollment
		'
		Me.txtActualEnrollment.CanGrow = False
		Me.txtActualEnrollment.CanShrink = True
		Me.txtActualEnrollment.DataField = "ActualEnrollment"
		Me.txtActualEnrollment.Height = 0.166F
		Me.txtActualEnrollment.Left = 6.771F
		Me.txtActualEnrollment.Name = "txtActualEnrollment"
		Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
		Me.txtActualEnrollment.Text = "ActualEnrollment"
		Me.txtActualEnrollment.Top = 0F
		Me.txtActualEnrollment.Width = 0.5625F
		'
		'txtNotes
		'
		Me.txtNotes.CanShrink = True
		Me.txtNotes.DataField = "Notes"
		Me.txtNotes.Height = 0.1875F
		Me.txtNotes.Left = 2.187F
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.Style = "font-size: 8pt"
		Me.txtNotes.Text = "Notes"
		Me.txtNotes.Top = 0.395F
		Me.txtNotes.Width = 7.75F
		'
		'TextBox1
		'
		Me.TextBox1.DataField = "CourseType"
		Me.TextBox1.Height = 0.1875F
		Me.TextBox1.Left = 2.656F
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Style = "font-size: 8pt"
		Me.TextBox1.Text = "CourseType"
		Me.TextBox1.Top = 0F
		Me.TextBox1.Width = 0.75F
		'
		'txtCreditHours
		'
		Me.txtCreditHours.CanGrow = False
		Me.txtCreditHours.CanShrink = True
		Me.txtCreditHours.DataField = "CreditHours"
		Me.txtCreditHours.Height = 0.1875F
		Me.txtCreditHours.Left = 8.5F
		Me.txtCreditHours.Name = "txtCreditHours"
		Me.txtCreditHours.Style = "font-size: 8pt; text-align: center"
		Me.txtCreditHours.Text = "CreditHours"
		Me.txtCreditHours.Top = 0F
		Me.txtCreditHours.Width = 0.375F
		'
		'subUDFs
		'
		Me.subUDFs.CloseBorder = False
		Me.subUDFs.Height = 0.1875F
		Me.subUDFs.Left = 4.0F
		Me.subUDFs.Name = "subUDFs"
		Me.subUDFs.Report = Nothing
		Me.subUDFs.ReportName = "SubReport1"
		Me.subUDFs.Top = 0.5930001F
		Me.subUDFs.Width = 5.9375F
		'
		'lblUDFs
		'
		Me.lblUDFs.Height = 0.1875F
		Me.lblUDFs.HyperLink = Nothing
		Me.lblUDFs.Left = 2.5F
		Me.lblUDFs.Name = "lblUDFs"
		Me.lblUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
		Me.lblUDFs.Text = "User Defined Fields:"
		Me.lblUDFs.Top = 0.5930001F
		Me.lblUDFs.Width = 1.4375F
		'
		'txtStartDate
		'
		Me.txtStartDate.DataField = "StartDate"
		Me.txtStartDate.Height = 0.1875F
		Me.txtStartDate.Left = 3.438F
		Me.txtStartDate.Name = "txtStartDate"
		Me.txtStartDate.Style = "font-size: 8pt; text-align: right"
		Me.txtStartDate.Text = "StartDate"
		Me.txtStartDate.Top = 0F
		Me.txtStartDate.Width = 0.6125011F
		'
		'txtEndDate
		'
		Me.txtEndDate.DataField = "EndDate"
		Me.txtEndDate.Height = 0.1875F
		Me.txtEndDate.Left = 4.105F
		Me.txtEndDate.Name = "txtEndDate"
		Me.txtEndDate.Style = "font-size: 8pt; text-align: right"
		Me.txtEndDate.Text = "EndDate"
		Me.txtEndDate.Top = 0F
		Me.txtEndDate.Width = 0.6125011F
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.Line1})
		Me.PageFooter.Height = 0.4270833F
		Me.PageFooter.Name = "PageFooter"
		'
		'Line3
		'
		Me.Line3.Height = 0F
		Me.Line3.Left = 0F
		Me.Line3.LineWeight = 1.0F
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0.0625F
		Me.Line3.Width = 10.0F
		Me.Line3.X1 = 0F
		Me.Line3.X2 = 10.0F
		Me.Line3.Y1 = 0.0625F
		Me.Line3.Y2 = 0.0625F
		'
		'lblTELLERA
		'
		Me.lblTELLERA.Height = 0.1875F
		Me.lblTELLERA.HyperLink = Nothing
		Me.lblTELLERA.Left = 4.0F
		Me.lblTELLERA.Name = "lblTELLERA"
		Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
		Me.lblTELLERA.Text = "TELLERA Enterprise"
		Me.lblTELLERA.Top = 0.125F
		Me.lblTELLERA.Width = 2.0F
		'
		'lblReportFooterDate
		'
		Me.lblReportFooterDate.Height = 0.1875F
		Me.lblReportFooterDate.HyperLink = Nothing
		Me.lblReportFooterDate.Left = 0.006944444F
		Me.lblReportFooterDate.Name = "lblReportFooterDate"
		Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.lblReportFooterDate.Text = ""
		Me.lblReportFooterDate.Top = 0.1324444F
		Me.lblReportFooterDate.Width = 2.375F
		'
		'lblPages
		'
		Me.lblPages.Height = 0.1875F
		Me.lblPages.HyperLink = Nothing
		Me.lblPages.Left = 7.6875F
		Me.lblPages.Name = "lblPages"
		Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
		Me.lblPages.Text = "Page"
		Me.lblPages.Top = 0.125F
		Me.lblPages.Width = 2.3125F
		'
		'txtPageNumber
		'
		Me.txtPageNumber.Height = 0.1875F
		Me.txtPageNumber.Left = 7.625F
		Me.txtPageNumber.Name = "txtPageNumber"
		Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
		Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
		Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
		Me.txtPageNumber.Text = "#"
		Me.txtPageNumber.Top = 0.125F
		Me.txtPageNumber.Visible = False
		Me.txtPageNumber.Width = 0.25F
		'
		'txtNumberOfPages
		'
		Me.txtNumberOfPages.Height = 0.1875F
		Me.txtNumberOfPages.Left = 7.875F
		Me.txtNumberOfPages.Name = "txtNumberOfPages"
		Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
		Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
		Me.txtNumberOfPages.Text = "##"
		Me.txtNumberOfPages.Top = 0.125F
		Me.txtNumberOfPages.Visible = False
		Me.txtNumberOfPages.Width = 0.1875F
		'
		'Line1
		'
		Me.Line1.Height = 0F
		Me.Line1.Left = 0F
		Me.Line1.LineWeight = 1.0F
		Me.Line1.Name = "Line1"
		Me.Line1.Top = 0.0625F
		Me.Line1.Width = 10.0F
		Me.Line1.X1 = 0F
		Me.Line1.X2 = 10.0F
		Me.Line1.Y1 = 0.0625F
		Me.Line1.Y2 = 0.0625F
		'
		'ghEstimatedEnrollment
		'
		Me.ghEstimatedEnrollment.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtEstimatedEnrollment})
		Me.ghEstimatedEnrollment.DataField = "EstimatedEnrollment"
		Me.ghEstimatedEnrollment.Height = 0.3020833F
		Me.ghEstimatedEnrollment.Name = "ghEstimatedEnrollment"
		'
		'txtEstimatedEnrollment
		'
		Me.txtEstimatedEnrollment.CanGrow = False
		Me.txtEstimatedEnrollment.CanShrink = True
		Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
		Me.txtEstimatedEnrollment.Height = 0.1875F
		Me.txtEstimatedEnrollment.Left = 0.0625F
		Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
		Me.txtEstimatedEnrollment.Style = "font-weight: bold"
		Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
		Me.txtEstimatedEnrollment.Top = 0.0625F
		Me.txtEstimatedEnrollment.Width = 1.25F
		'
		'gfEstimatedEnrollment
		'
		Me.gfEstimatedEnrollment.Height = 0F
		Me.gfEstimatedEnrollment.Name = "gfEstimatedEnrollment"
		'
		'rptCourseListByEstimatedEnrollment
		'
		Me.MasterReport = False
		Me.PageSettings.Margins.Bottom = 0.2F
		Me.PageSettings.Margins.Left = 0.5F
		Me.PageSettings.Margins.Right = 0.4F
		Me.PageSettings.Margins.Top = 0.2F
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
		Me.PageSettings.PaperHeight = 11.0F
		Me.PageSettings.PaperWidth = 8.5F
		Me.PrintWidth = 10.0F
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.ghEstimatedEnrollment)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfEstimatedEnrollment)
		Me.Sections.Add(Me.PageFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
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
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCrossList, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtCreditHours, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtStartDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEndDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub

#End Region

#Region " Properties "

	''' <summary>
	''' The value goes into a text box in the PageHeader section, so the same comment repeats at the
	''' top of every page. Because the property is write-only, callers cannot read back what they
	''' set.
	''' </summary>
	Public WriteOnly Property ReportComment() As String
		Set(ByVal Value As String)
			Me.txtReportComment.Value = Value
		End Set
	End Property

	''' <summary>
	''' There is no setter and nothing else in the class assigns strReportName, so this always
	''' returns "Course List".
	''' </summary>
	Public ReadOnly Property ReportName() As String
		Get
			Return Me.strReportName
		End Get
	End Property

	''' <summary>
	''' Writes straight into the bold centered header label. If the caller never sets it, each page
	''' header prints the designer text "Term".
	''' </summary>
	Public WriteOnly Property Term() As String
		Set(ByVal Value As String)
			Me.lblTerm.Text = Value
		End Set
	End Property

	Public WriteOnly Property ShowUDFs() As Boolean
		Set(ByVal Value As Boolean)
			' Set this before the report runs. Detail_Format checks it for every record, and it
			' defaults to False, which hides user defined fields.
			Me.blnShowUDFs = Value
		End Set
	End Property

#End Region

#Region " Report Sections "

	''' <summary>
	''' These sections are WithEvents so the Format and BeforePrint handlers below can attach with
	''' Handles. InitializeComponent adds them to Sections as page header, group header, detail,
	''' group footer, page footer.
	''' </summary>
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	Private WithEvents Label8 As DataDynamics.ActiveReports.Label
	Private WithEvents Label9 As DataDynamics.ActiveReports.Label
	Private WithEvents txtStartDate As DataDynamics.ActiveReports.TextBox
	Private WithEvents txtEndDate As DataDynamics.ActiveReports.TextBox

#End Region

#Region " Page Footer Events "

	' Date Printed Label
	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		' GetReportFooterDate is called each time a page footer is formatted, so every page asks
		' for its own value rather than sharing one from ReportStart.
		Try
			' Set Report Footer Date Value
			lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
		Catch err As Exception	' Log Any Errors
			' Errors are logged and not rethrown, so the report still renders with the label's
			' previous text.
			TELLERA.Common.Globals.Functions.ErrorHandler(err)
		End Try
	End Sub

	' Page Number Label
	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
		' Done in BeforePrint so the hidden page-count fields already hold their values.
		' txtPageNumber runs across all pages, giving the current page, while txtNumberOfPages
		' gives the total.
		Try
			' Set Page Number Values
			Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
		Catch err As Exception	' Log Any Errors
			TELLERA.Common.Globals.Functions.ErrorHandler(err)
		End Try
	End Sub

#End Region

#Region " Report Events "

	' Assign Values to Variables
	Private Sub rptCourseListByEstimatedEnrollment_FetchData(ByVal sender As System.Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
		Try
			' Detail_Format reads this ID to load the record's user defined fields, so it has to
			' be set here first. If CourseID cannot be converted, the error is logged and the
			' previous record's ID stays in place.
			Me.intCourseID = CInt(Me.Fields("CourseID").Value)
		Catch err As Exception	' Log Any Errors
			TELLERA.Common.Globals.Functions.ErrorHandler(err)
		End Try
	End Sub

	' Assign Report Values to Labels and Textboxes
	Private Sub rptCourseListByEstimatedEnrollment_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		' All settings share one Try block, so an exception stops the remaining assignments. For
		' example, if reading FormatTime throws, both date fields keep their default output
		' format.
		Try
			Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
			Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
			' Set once at ReportStart, before any record is formatted, so every row uses the
			' current user's time and date formats.
			Me.txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
			Me.txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
			Me.txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
			Me.txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
		Catch err As Exception	' Log Any Errors
			TELLERA.Common.Globals.Functions.ErrorHandler(err)
		End Try
	End Sub

#End Region

#Region " Detail Events "

	''' <summary>
	''' Runs once per detail record after FetchData has stored that record's CourseID. With ShowUDFs
	''' True, this means one UserDefinedFields lookup per course row.
	''' </summary>
	Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
		Try
			' Run Report
			If blnShowUDFs Then
				' Get User Defined Fields
				Dim objDataView As DataView = TELLERA.Common.LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.Course, Me.intCourseID, False)
				' The label and subreport are shown only when the course has at least one user
				' defined field, so empty rows carry no heading.
				If objDataView.Count > 0 Then
					' Each record gets its own subreport instance because each course has its own
					' data view.
					Dim objrptUDFs As New rptUDFs
					objrptUDFs.DataSource = objDataView
					Me.subUDFs.Report = objrptUDFs
					Me.subUDFs.Visible = True
					Me.lblUDFs.Visible = True
				Else
					' Visibility is set explicitly in every branch because a control property set
					' for one record carries over to the next. Without this, a course with no
					' fields could still show the previous course's subreport and heading.
					Me.subUDFs.Visible = False
					Me.lblUDFs.Visible = False
				End If
			Else
				Me.subUDFs.Visible = False
				Me.lblUDFs.Visible = False
			End If
		Catch err As Exception	' Log Any Errors
			' When the lookup fails, the error is logged and subUDFs and lblUDFs keep the report
			' and visibility that the previous record left them with.
			TELLERA.Common.Globals.Functions.ErrorHandler(err)
		End Try
	End Sub

#End Region

	''' <summary>
	''' These controls are Friend WithEvents. lblCompanyName and lblTELLERA are overwritten at
	''' ReportStart, and lblPages is rebuilt in each page footer's BeforePrint, so their designer
	''' text never prints.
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
	Friend WithEvents txtCourseTitle As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The group header is keyed on the EstimatedEnrollment field and prints it in bold above each
    ''' run of matching records. Its group footer has zero height, so each group ends with no
    ''' visible footer.
    ''' </summary>
    Friend WithEvents ghEstimatedEnrollment As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents gfEstimatedEnrollment As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCreditHours As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' At design time Report is Nothing, so the subreport has nothing to render until Detail_Format
    ''' assigns a new rptUDFs for a course that has user defined fields.
    ''' </summary>
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Friend WithEvents lblUDFs As DataDynamics.ActiveReports.Label
End Class
