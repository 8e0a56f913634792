<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptFinalExamCourseList
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not Components Is Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptFinalExamCourseList))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportName = New DataDynamics.ActiveReports.Label()
        Me.lblCourseTitle = New DataDynamics.ActiveReports.Label()
        Me.lblCourse = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.lblTerm = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Shape1 = New DataDynamics.ActiveReports.Shape()
        Me.lblFinalExamRoom = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtCRN = New DataDynamics.ActiveReports.TextBox()
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox()
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourseTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox()
        Me.txtSharesSpace = New DataDynamics.ActiveReports.TextBox()
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourseType = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalExamRequired = New DataDynamics.ActiveReports.TextBox()
        Me.txtSpecialExamStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSpecialExamEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSpecialExamDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalExamRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtCommonRoom = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFinalExamRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSharesSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinalExamRequired, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialExamStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialExamEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialExamDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinalExamRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommonRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblCourseTitle, Me.lblCourse, Me.Label9, Me.Label, Me.Label2, Me.Label3, Me.Label1, Me.lblTerm, Me.txtReportComment, Me.Label4, Me.Label6, Me.Label7, Me.Label10, Me.Label11, Me.Shape1, Me.lblFinalExamRoom, Me.Line5})
        Me.PageHeader.Height = 1.448083!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company"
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
        Me.lblReportName.Text = "Final Exam Settings"
        Me.lblReportName.Top = 0.05!
        Me.lblReportName.Width = 5.875!
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.Height = 0.1875!
        Me.lblCourseTitle.HyperLink = Nothing
        Me.lblCourseTitle.Left = 1.239!
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourseTitle.Text = "Course Title/Instructor"
        Me.lblCourseTitle.Top = 1.199!
        Me.lblCourseTitle.Width = 1.782!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0.0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Course/CRN"
        Me.lblCourse.Top = 1.198!
        Me.lblCourse.Width = 1.177!
        '
        'Label9
        '
        Me.Label9.Height = 0.3125!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.375!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Est/Act Enroll"
        Me.Label9.Top = 1.073!
        Me.Label9.Width = 0.4695005!
        '
        'Label
        '
        Me.Label.Height = 0.1875!
        Me.Label.HyperLink = Nothing
        Me.Label.Left = 3.073!
        Me.Label.Name = "Label"
        Me.Label.Style = "font-size: 8pt; font-weight: bold"
        Me.Label.Text = "Days/Course Type"
        Me.Label.Top = 1.198!
        Me.Label.Width = 1.031!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 4.125001!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Start Time"
        Me.Label2.Top = 1.198!
        Me.Label2.Width = 0.5730004!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.75!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "End Time"
        Me.Label3.Top = 1.198!
        Me.Label3.Width = 0.5730004!
        '
        'Label1
        '
        Me.Label1.Height = 0.3124999!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.896!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "Shares Space"
        Me.Label1.Top = 1.073!
        Me.Label1.Width = 0.4375!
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
        'Label4
        '
        Me.Label4.Height = 0.4165001!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.396!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label4.Text = "Final Exam Reqd."
        Me.Label4.Top = 0.969!
        Me.Label4.Width = 0.4060007!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 8.168!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Date"
        Me.Label6.Top = 1.198!
        Me.Label6.Width = 0.625!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.168!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.Label7.Text = "Special/Common Exam"
        Me.Label7.Top = 1.011!
        Me.Label7.Width = 1.831999!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 8.825001!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Start Time"
        Me.Label10.Top = 1.198!
        Me.Label10.Width = 0.5729999!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 9.415001!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "End Time"
        Me.Label11.Top = 1.198!
        Me.Label11.Width = 0.5729999!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.374!
        Me.Shape1.Left = 8.168!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 1.011!
        Me.Shape1.Width = 1.832!
        '
        'lblFinalExamRoom
        '
        Me.lblFinalExamRoom.Height = 0.3114998!
        Me.lblFinalExamRoom.HyperLink = Nothing
        Me.lblFinalExamRoom.Left = 6.835001!
        Me.lblFinalExamRoom.Name = "lblFinalExamRoom"
        Me.lblFinalExamRoom.Style = "font-size: 8pt; font-weight: bold"
        Me.lblFinalExamRoom.Text = "Final Exam Room/ Common Room"
        Me.lblFinalExamRoom.Top = 1.074!
        Me.lblFinalExamRoom.Width = 1.28!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.3855!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 1.3855!
        Me.Line5.Y2 = 1.3855!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtCRN, Me.txtStartTime, Me.txtEndTime, Me.txtCourse, Me.txtEstimatedEnrollment, Me.txtCourseTitle, Me.txtInstructor, Me.txtSharesSpace, Me.txtActualEnrollment, Me.txtCourseType, Me.txtFinalExamRequired, Me.txtSpecialExamStartTime, Me.txtSpecialExamEndTime, Me.txtSpecialExamDate, Me.txtFinalExamRoom, Me.txtCommonRoom})
        Me.Detail.Height = 0.469!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 3.073!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "font-size: 8pt"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 5.960464E-08!
        Me.txtDays.Width = 1.031!
        '
        'txtCRN
        '
        Me.txtCRN.DataField = "CRN"
        Me.txtCRN.Height = 0.1875!
        Me.txtCRN.Left = 0.0!
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Style = "font-size: 8pt"
        Me.txtCRN.Text = "CRN"
        Me.txtCRN.Top = 0.187!
        Me.txtCRN.Width = 1.1765!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 4.125001!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 5.960464E-08!
        Me.txtStartTime.Width = 0.5730004!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 4.75!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 5.960464E-08!
        Me.txtEndTime.Width = 0.5730004!
        '
        'txtCourse
        '
        Me.txtCourse.DataField = "Course"
        Me.txtCourse.Height = 0.1875!
        Me.txtCourse.Left = 0.0!
        Me.txtCourse.MultiLine = False
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Style = "font-size: 8pt; white-space: nowrap"
        Me.txtCourse.Text = "Course"
        Me.txtCourse.Top = 0.0!
        Me.txtCourse.Width = 1.177!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.CanGrow = False
        Me.txtEstimatedEnrollment.CanShrink = True
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 5.375!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 5.960464E-08!
        Me.txtEstimatedEnrollment.Width = 0.4695005!
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.DataField = "CourseTitle"
        Me.txtCourseTitle.Height = 0.1875!
        Me.txtCourseTitle.Left = 1.239!
        Me.txtCourseTitle.MultiLine = False
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.Style = "font-size: 8pt; white-space: nowrap"
        Me.txtCourseTitle.Text = "CourseTitle"
        Me.txtCourseTitle.Top = 0.001000047!
        Me.txtCourseTitle.Width = 1.782!
        '
        'txtInstructor
        '
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 1.239!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 8pt"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0.1885!
        Me.txtInstructor.Width = 1.782!
        '
        'txtSharesSpace
        '
        Me.txtSharesSpace.CanGrow = False
        Me.txtSharesSpace.CanShrink = True
        Me.txtSharesSpace.DataField = "SharesSpace"
        Me.txtSharesSpace.Height = 0.1875!
        Me.txtSharesSpace.Left = 5.896!
        Me.txtSharesSpace.Name = "txtSharesSpace"
        Me.txtSharesSpace.Style = "font-size: 8pt; text-align: center"
        Me.txtSharesSpace.Text = "SharesSpace"
        Me.txtSharesSpace.Top = 5.960464E-08!
        Me.txtSharesSpace.Width = 0.4375!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.CanGrow = False
        Me.txtActualEnrollment.CanShrink = True
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 5.375!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.1875001!
        Me.txtActualEnrollment.Width = 0.4695005!
        '
        'txtCourseType
        '
        Me.txtCourseType.DataField = "CourseType"
        Me.txtCourseType.Height = 0.1875!
        Me.txtCourseType.Left = 3.073!
        Me.txtCourseType.Name = "txtCourseType"
        Me.txtCourseType.Style = "font-size: 8pt; white-space: inherit"
        Me.txtCourseType.Text = "CourseType"
        Me.txtCourseType.Top = 0.1870001!
        Me.txtCourseType.Width = 1.031!
        '
        'txtFinalExamRequired
        '
        Me.txtFinalExamRequired.CanGrow = False
        Me.txtFinalExamRequired.CanShrink = True
        Me.txtFinalExamRequired.DataField = "FinalExamRequired"
        Me.txtFinalExamRequired.Height = 0.1875!
        Me.txtFinalExamRequired.Left = 6.396!
        Me.txtFinalExamRequired.Name = "txtFinalExamRequired"
        Me.txtFinalExamRequired.Style = "font-size: 8pt; text-align: center"
        Me.txtFinalExamRequired.Text = "FinalExamRequired"
        Me.txtFinalExamRequired.Top = 5.960464E-08!
        Me.txtFinalExamRequired.Width = 0.4060007!
        '
        'txtSpecialExamStartTime
        '
        Me.txtSpecialExamStartTime.DataField = "SpecialExamStartTime"
        Me.txtSpecialExamStartTime.Height = 0.1875!
        Me.txtSpecialExamStartTime.Left = 8.825001!
        Me.txtSpecialExamStartTime.Name = "txtSpecialExamStartTime"
        Me.txtSpecialExamStartTime.Style = "font-size: 8pt; text-align: right"
        Me.txtSpecialExamStartTime.Text = "SpecialExamStartTime"
        Me.txtSpecialExamStartTime.Top = 0.0!
        Me.txtSpecialExamStartTime.Width = 0.5730004!
        '
        'txtSpecialExamEndTime
        '
        Me.txtSpecialExamEndTime.DataField = "SpecialExamEndTime"
        Me.txtSpecialExamEndTime.Height = 0.1875!
        Me.txtSpecialExamEndTime.Left = 9.415001!
        Me.txtSpecialExamEndTime.Name = "txtSpecialExamEndTime"
        Me.txtSpecialExamEndTime.Style = "font-size: 8pt; text-align: right"
        Me.txtSpecialExamEndTime.Text = "SpecialExamEndTime"
        Me.txtSpecialExamEndTime.Top = 0.0!
        Me.txtSpecialExamEndTime.Width = 0.5730004!
        '
        'txtSpecialExamDate
        '
        Me.txtSpecialExamDate.DataField = "SpecialExamDate"
        Me.txtSpecialExamDate.Height = 0.1875!
        Me.txtSpecialExamDate.Left = 8.168!
        Me.txtSpecialExamDate.Name = "txtSpecialExamDate"
        Me.txtSpecialExamDate.Style = "font-size: 8pt; text-align: right"
        Me.txtSpecialExamDate.Text = "SpecialExamDate"
        Me.txtSpecialExamDate.Top = 0.0!
        Me.txtSpecialExamDate.Width = 0.625!
        '
        'txtFinalExamRoom
        '
        Me.txtFinalExamRoom.DataField = "FinalExamRoom"
        Me.txtFinalExamRoom.Height = 0.1875!
        Me.txtFinalExamRoom.Left = 6.835001!
        Me.txtFinalExamRoom.MultiLine = False
        Me.txtFinalExamRoom.Name = "txtFinalExamRoom"
        Me.txtFinalExamRoom.Style = "font-size: 8pt; white-space: nowrap"
        Me.txtFinalExamRoom.Text = "FinalExamRoom"
        Me.txtFinalExamRoom.Top = 0.0009999275!
        Me.txtFinalExamRoom.Width = 1.28!
        '
        'txtCommonRoom
        '
        Me.txtCommonRoom.DataField = "CommonRoom"
        Me.txtCommonRoom.Height = 0.1875!
        Me.txtCommonRoom.Left = 6.835001!
        Me.txtCommonRoom.Name = "txtCommonRoom"
        Me.txtCommonRoom.Style = "font-size: 8pt"
        Me.txtCommonRoom.Text = "CommonRoom"
        Me.txtCommonRoom.Top = 0.1879999!
        Me.txtCommonRoom.Width = 1.28!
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
        'rptFinalExamCourseList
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; " &
                    "font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFinalExamRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstructor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSharesSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourseType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinalExamRequired, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialExamStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialExamEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialExamDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinalExamRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommonRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourseTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCRN As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourse As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourseTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSharesSpace As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCourseType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtFinalExamRequired As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents lblFinalExamRoom As DataDynamics.ActiveReports.Label
    Private WithEvents txtSpecialExamStartTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSpecialExamEndTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSpecialExamDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtFinalExamRoom As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtCommonRoom As DataDynamics.ActiveReports.TextBox
End Class
