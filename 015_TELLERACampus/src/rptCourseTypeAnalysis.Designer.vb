Partial Public Class rptCourseTypeAnalysis
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'ActiveReports overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCourseTypeAnalysis))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblAcademicUnit = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblSections = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtCourses = New DataDynamics.ActiveReports.TextBox
        Me.txtClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.txtAC = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtEC = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalCourses = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.txtTotalClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalActualEnrollment = New DataDynamics.ActiveReports.TextBox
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
        Me.txtTotalEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Line2 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAcademicUnit, Me.txtReportComment, Me.lblSections, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Line16, Me.Label1, Me.Label2})
        Me.PageHeader.Height = 0.875!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Course Type Analysis"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblAcademicUnit
        '
        Me.lblAcademicUnit.Height = 0.1875!
        Me.lblAcademicUnit.HyperLink = Nothing
        Me.lblAcademicUnit.Left = 0.0875!
        Me.lblAcademicUnit.Name = "lblAcademicUnit"
        Me.lblAcademicUnit.Style = "font-weight: bold"
        Me.lblAcademicUnit.Text = "Course Type"
        Me.lblAcademicUnit.Top = 0.6000001!
        Me.lblAcademicUnit.Width = 1.9125!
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
        'lblSections
        '
        Me.lblSections.Height = 0.1875!
        Me.lblSections.HyperLink = Nothing
        Me.lblSections.Left = 2.062!
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-weight: bold; text-align: right"
        Me.lblSections.Text = "Sections"
        Me.lblSections.Top = 0.6000001!
        Me.lblSections.Width = 0.6564999!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.344!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Class Meetings"
        Me.Label5.Top = 0.6000001!
        Me.Label5.Width = 1.051833!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.011!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Class Hours"
        Me.Label6.Top = 0.6000001!
        Me.Label6.Width = 0.8644996!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.25!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold; text-align: right"
        Me.Label7.Text = "Avg. Act. Enroll"
        Me.Label7.Top = 0.6!
        Me.Label7.Width = 1.1145!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.781!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "% "
        Me.Label8.Top = 0.6000001!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.4375!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: right"
        Me.Label9.Text = "% "
        Me.Label9.Top = 0.6000001!
        Me.Label9.Width = 0.5!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.938!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-weight: bold; text-align: right"
        Me.Label10.Text = "% "
        Me.Label10.Top = 0.6000001!
        Me.Label10.Width = 0.5!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 9.427!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-weight: bold; text-align: right"
        Me.Label11.Text = "% "
        Me.Label11.Top = 0.6!
        Me.Label11.Width = 0.5!
        '
        'Line16
        '
        Me.Line16.Height = 0!
        Me.Line16.Left = 0.006944444!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.8194444!
        Me.Line16.Width = 9.999995!
        Me.Line16.X1 = 0.006944444!
        Me.Line16.X2 = 10.00694!
        Me.Line16.Y1 = 0.8194444!
        Me.Line16.Y2 = 0.8194444!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 6.521!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Avg. Est. Enroll"
        Me.Label1.Top = 0.6!
        Me.Label1.Width = 1.1145!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 7.698!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "% "
        Me.Label2.Top = 0.6!
        Me.Label2.Width = 0.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtCourses, Me.txtClassMeetings, Me.txtClassHours, Me.txtActualEnrollment, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.txtAC, Me.txtEstimatedEnrollment, Me.txtEC})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.1875!
        Me.txtDescription.Left = 0.0875!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 1.9125!
        '
        'txtCourses
        '
        Me.txtCourses.DataField = "Courses"
        Me.txtCourses.Height = 0.1875!
        Me.txtCourses.Left = 2.062!
        Me.txtCourses.Name = "txtCourses"
        Me.txtCourses.OutputFormat = resources.GetString("txtCourses.OutputFormat")
        Me.txtCourses.Style = "text-align: right"
        Me.txtCourses.Text = "Courses"
        Me.txtCourses.Top = 0!
        Me.txtCourses.Width = 0.6564999!
        '
        'txtClassMeetings
        '
        Me.txtClassMeetings.DataField = "ClassMeetings"
        Me.txtClassMeetings.Height = 0.1875!
        Me.txtClassMeetings.Left = 3.583333!
        Me.txtClassMeetings.Name = "txtClassMeetings"
        Me.txtClassMeetings.OutputFormat = resources.GetString("txtClassMeetings.OutputFormat")
        Me.txtClassMeetings.Style = "text-align: right"
        Me.txtClassMeetings.Text = "ClassMeetings"
        Me.txtClassMeetings.Top = 0!
        Me.txtClassMeetings.Width = 0.8125!
        '
        'txtClassHours
        '
        Me.txtClassHours.DataField = "ClassHours"
        Me.txtClassHours.Height = 0.1875!
        Me.txtClassHours.Left = 5.011!
        Me.txtClassHours.Name = "txtClassHours"
        Me.txtClassHours.OutputFormat = resources.GetString("txtClassHours.OutputFormat")
        Me.txtClassHours.Style = "text-align: right"
        Me.txtClassHours.Text = "ClassHours"
        Me.txtClassHours.Top = 0!
        Me.txtClassHours.Width = 0.8644996!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 8.25!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.OutputFormat = resources.GetString("txtActualEnrollment.OutputFormat")
        Me.txtActualEnrollment.Style = "text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0!
        Me.txtActualEnrollment.Width = 1.1145!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "CC"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 2.781!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.Text = "100.00"
        Me.TextBox6.Top = 0!
        Me.TextBox6.Width = 0.5!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "MC"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 4.4375!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.Text = "100.00"
        Me.TextBox7.Top = 0!
        Me.TextBox7.Width = 0.5!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "HC"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 5.938!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.Text = "100.00"
        Me.TextBox8.Top = 0!
        Me.TextBox8.Width = 0.5!
        '
        'txtAC
        '
        Me.txtAC.DataField = "AC"
        Me.txtAC.Height = 0.1875!
        Me.txtAC.Left = 9.427!
        Me.txtAC.Name = "txtAC"
        Me.txtAC.OutputFormat = resources.GetString("txtAC.OutputFormat")
        Me.txtAC.Style = "text-align: right"
        Me.txtAC.Text = "AC"
        Me.txtAC.Top = 0!
        Me.txtAC.Width = 0.5!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 6.521!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.OutputFormat = resources.GetString("txtEstimatedEnrollment.OutputFormat")
        Me.txtEstimatedEnrollment.Style = "text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0!
        Me.txtEstimatedEnrollment.Width = 1.1145!
        '
        'txtEC
        '
        Me.txtEC.DataField = "EC"
        Me.txtEC.Height = 0.1875!
        Me.txtEC.Left = 7.698!
        Me.txtEC.Name = "txtEC"
        Me.txtEC.OutputFormat = resources.GetString("txtEC.OutputFormat")
        Me.txtEC.Style = "text-align: right"
        Me.txtEC.Text = "EC"
        Me.txtEC.Top = 0!
        Me.txtEC.Width = 0.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10!
        Me.Line3.Y1 = 0.07291666!
        Me.Line3.Y2 = 0.07291666!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1354167!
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
        Me.lblReportFooterDate.Top = 0.1428611!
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
        Me.lblPages.Top = 0.1354167!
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
        Me.txtPageNumber.Top = 0.1354167!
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
        Me.txtNumberOfPages.Top = 0.1354167!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalCourses, Me.txtTotal, Me.Line8, Me.txtTotalClassMeetings, Me.txtTotalClassHours, Me.txtTotalActualEnrollment, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.Line9, Me.Line10, Me.Line11, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.txtTotalEstimatedEnrollment, Me.TextBox4, Me.Line1, Me.Line2})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalCourses
        '
        Me.txtTotalCourses.DataField = "Courses"
        Me.txtTotalCourses.Height = 0.1875!
        Me.txtTotalCourses.Left = 2.062!
        Me.txtTotalCourses.Name = "txtTotalCourses"
        Me.txtTotalCourses.OutputFormat = resources.GetString("txtTotalCourses.OutputFormat")
        Me.txtTotalCourses.Style = "text-align: right"
        Me.txtTotalCourses.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalCourses.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalCourses.Text = "Courses"
        Me.txtTotalCourses.Top = 0.125!
        Me.txtTotalCourses.Width = 0.6564999!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 1.5!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0.0004444346!
        Me.Line8.Left = 2.062!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06900001!
        Me.Line8.Width = 0.6564999!
        Me.Line8.X1 = 2.062!
        Me.Line8.X2 = 2.7185!
        Me.Line8.Y1 = 0.06900001!
        Me.Line8.Y2 = 0.06944445!
        '
        'txtTotalClassMeetings
        '
        Me.txtTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtTotalClassMeetings.Height = 0.1875!
        Me.txtTotalClassMeetings.Left = 3.583333!
        Me.txtTotalClassMeetings.Name = "txtTotalClassMeetings"
        Me.txtTotalClassMeetings.OutputFormat = resources.GetString("txtTotalClassMeetings.OutputFormat")
        Me.txtTotalClassMeetings.Style = "text-align: right"
        Me.txtTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassMeetings.Text = "ClassMeetings"
        Me.txtTotalClassMeetings.Top = 0.125!
        Me.txtTotalClassMeetings.Width = 0.8125!
        '
        'txtTotalClassHours
        '
        Me.txtTotalClassHours.DataField = "ClassHours"
        Me.txtTotalClassHours.Height = 0.1875!
        Me.txtTotalClassHours.Left = 5.011!
        Me.txtTotalClassHours.Name = "txtTotalClassHours"
        Me.txtTotalClassHours.OutputFormat = resources.GetString("txtTotalClassHours.OutputFormat")
        Me.txtTotalClassHours.Style = "text-align: right"
        Me.txtTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassHours.Text = "ClassHours"
        Me.txtTotalClassHours.Top = 0.125!
        Me.txtTotalClassHours.Width = 0.8644996!
        '
        'txtTotalActualEnrollment
        '
        Me.txtTotalActualEnrollment.DataField = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Height = 0.1875!
        Me.txtTotalActualEnrollment.Left = 8.25!
        Me.txtTotalActualEnrollment.Name = "txtTotalActualEnrollment"
        Me.txtTotalActualEnrollment.OutputFormat = resources.GetString("txtTotalActualEnrollment.OutputFormat")
        Me.txtTotalActualEnrollment.Style = "text-align: right"
        Me.txtTotalActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalActualEnrollment.Text = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Top = 0.125!
        Me.txtTotalActualEnrollment.Width = 1.1145!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1875!
        Me.TextBox13.Left = 2.781!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "text-align: right"
        Me.TextBox13.Text = "100.00"
        Me.TextBox13.Top = 0.125!
        Me.TextBox13.Width = 0.5!
        '
        'TextBox14
        '
        Me.TextBox14.Height = 0.1875!
        Me.TextBox14.Left = 4.4375!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "text-align: right"
        Me.TextBox14.Text = "100.00"
        Me.TextBox14.Top = 0.125!
        Me.TextBox14.Width = 0.5!
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.1875!
        Me.TextBox15.Left = 5.938!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "text-align: right"
        Me.TextBox15.Text = "100.00"
        Me.TextBox15.Top = 0.125!
        Me.TextBox15.Width = 0.5!
        '
        'TextBox16
        '
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 9.427!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
        Me.TextBox16.Text = "100.00"
        Me.TextBox16.Top = 0.125!
        Me.TextBox16.Width = 0.5!
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 2.781!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.06944445!
        Me.Line9.Width = 0.5!
        Me.Line9.X1 = 2.781!
        Me.Line9.X2 = 3.281!
        Me.Line9.Y1 = 0.06944445!
        Me.Line9.Y2 = 0.06944445!
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 3.569445!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.06944445!
        Me.Line10.Width = 0.8125012!
        Me.Line10.X1 = 3.569445!
        Me.Line10.X2 = 4.381946!
        Me.Line10.Y1 = 0.06944445!
        Me.Line10.Y2 = 0.06944445!
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 4.4375!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.06944445!
        Me.Line11.Width = 0.5!
        Me.Line11.X1 = 4.4375!
        Me.Line11.X2 = 4.9375!
        Me.Line11.Y1 = 0.06944445!
        Me.Line11.Y2 = 0.06944445!
        '
        'Line12
        '
        Me.Line12.Height = 0.0004444346!
        Me.Line12.Left = 5.011!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.06900001!
        Me.Line12.Width = 0.8645!
        Me.Line12.X1 = 5.011!
        Me.Line12.X2 = 5.8755!
        Me.Line12.Y1 = 0.06900001!
        Me.Line12.Y2 = 0.06944445!
        '
        'Line13
        '
        Me.Line13.Height = 0!
        Me.Line13.Left = 5.944945!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.06944445!
        Me.Line13.Width = 0.5!
        Me.Line13.X1 = 5.944945!
        Me.Line13.X2 = 6.444945!
        Me.Line13.Y1 = 0.06944445!
        Me.Line13.Y2 = 0.06944445!
        '
        'Line14
        '
        Me.Line14.Height = 0.0004444346!
        Me.Line14.Left = 8.25!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.06900001!
        Me.Line14.Width = 1.1145!
        Me.Line14.X1 = 8.25!
        Me.Line14.X2 = 9.3645!
        Me.Line14.Y1 = 0.06900001!
        Me.Line14.Y2 = 0.06944445!
        '
        'Line15
        '
        Me.Line15.Height = 0!
        Me.Line15.Left = 9.427!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.06944445!
        Me.Line15.Width = 0.5!
        Me.Line15.X1 = 9.427!
        Me.Line15.X2 = 9.927!
        Me.Line15.Y1 = 0.06944445!
        Me.Line15.Y2 = 0.06944445!
        '
        'txtTotalEstimatedEnrollment
        '
        Me.txtTotalEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Height = 0.1875!
        Me.txtTotalEstimatedEnrollment.Left = 6.521!
        Me.txtTotalEstimatedEnrollment.Name = "txtTotalEstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.OutputFormat = resources.GetString("txtTotalEstimatedEnrollment.OutputFormat")
        Me.txtTotalEstimatedEnrollment.Style = "text-align: right"
        Me.txtTotalEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Top = 0.125!
        Me.txtTotalEstimatedEnrollment.Width = 1.1145!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 7.698!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.Text = "100.00"
        Me.TextBox4.Top = 0.125!
        Me.TextBox4.Width = 0.5!
        '
        'Line1
        '
        Me.Line1.Height = 0.0004444346!
        Me.Line1.Left = 6.521!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.06900001!
        Me.Line1.Width = 1.1145!
        Me.Line1.X1 = 6.521!
        Me.Line1.X2 = 7.6355!
        Me.Line1.Y1 = 0.06900001!
        Me.Line1.Y2 = 0.06944445!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 7.698!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.06944445!
        Me.Line2.Width = 0.5!
        Me.Line2.X1 = 7.698!
        Me.Line2.X2 = 8.198!
        Me.Line2.Y1 = 0.06944445!
        Me.Line2.Y2 = 0.06944445!
        '
        'rptCourseTypeAnalysis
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: nor" & _
                    "mal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAcademicUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCourses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCourses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAcademicUnit As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSections As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourses As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalCourses As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalActualEnrollment As DataDynamics.ActiveReports.TextBox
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
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEC As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
End Class
