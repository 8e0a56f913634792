<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptAcademicUnitStatistics_ByTimeBlock
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptAcademicUnitStatistics_ByTimeBlock))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblAcademicUnit = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblSections = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Line16 = New DataDynamics.ActiveReports.Line()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtUnitDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourses = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassMeetings = New DataDynamics.ActiveReports.TextBox()
        Me.txtClassHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAC = New DataDynamics.ActiveReports.TextBox()
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.txtEC = New DataDynamics.ActiveReports.TextBox()
        Me.txtSeatFill = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtTotalCourses = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.txtTotalClassMeetings = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalClassHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalActualEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.ghDays = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfDays = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghStartTime = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBlock = New DataDynamics.ActiveReports.TextBox()
        Me.gfStartTime = New DataDynamics.ActiveReports.GroupFooter()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.ghEndTime = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfEndTime = New DataDynamics.ActiveReports.GroupFooter()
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAcademicUnit, Me.txtReportComment, Me.lblSections, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Line16, Me.Label1, Me.Label2, Me.Label3})
        Me.PageHeader.Height = 1.083333!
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
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Academic Unit Statistics"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblAcademicUnit
        '
        Me.lblAcademicUnit.Height = 0.1875!
        Me.lblAcademicUnit.HyperLink = Nothing
        Me.lblAcademicUnit.Left = 0.087!
        Me.lblAcademicUnit.Name = "lblAcademicUnit"
        Me.lblAcademicUnit.Style = "font-weight: bold"
        Me.lblAcademicUnit.Text = "Academic Unit"
        Me.lblAcademicUnit.Top = 0.808!
        Me.lblAcademicUnit.Width = 1.983!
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
        Me.lblSections.Left = 2.1925!
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-weight: bold; text-align: right"
        Me.lblSections.Text = "Sections"
        Me.lblSections.Top = 0.808!
        Me.lblSections.Width = 0.6494999!
        '
        'Label5
        '
        Me.Label5.Height = 0.3644999!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.4695!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Class Meetings"
        Me.Label5.Top = 0.632!
        Me.Label5.Width = 0.6535001!
        '
        'Label6
        '
        Me.Label6.Height = 0.3635!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.7475!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Class Hours"
        Me.Label6.Top = 0.6320001!
        Me.Label6.Width = 0.6355004!
        '
        'Label7
        '
        Me.Label7.Height = 0.3644999!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.550001!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold; text-align: right"
        Me.Label7.Text = "Avg. Act. Enroll"
        Me.Label7.Top = 0.634!
        Me.Label7.Width = 0.8754997!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.9045!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "% "
        Me.Label8.Top = 0.808!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.178!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: right"
        Me.Label9.Text = "% "
        Me.Label9.Top = 0.809!
        Me.Label9.Width = 0.5!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.438!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-weight: bold; text-align: right"
        Me.Label10.Text = "% "
        Me.Label10.Top = 0.809!
        Me.Label10.Width = 0.5!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 8.488001!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-weight: bold; text-align: right"
        Me.Label11.Text = "% "
        Me.Label11.Top = 0.808!
        Me.Label11.Width = 0.5!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.00644445!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.027444!
        Me.Line16.Width = 9.999996!
        Me.Line16.X1 = 0.00644445!
        Me.Line16.X2 = 10.00644!
        Me.Line16.Y1 = 1.027444!
        Me.Line16.Y2 = 1.027444!
        '
        'Label1
        '
        Me.Label1.Height = 0.3634999!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.998999!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Avg. Est. Enroll"
        Me.Label1.Top = 0.633!
        Me.Label1.Width = 0.9065003!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.987!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "% "
        Me.Label2.Top = 0.809!
        Me.Label2.Width = 0.5!
        '
        'Label3
        '
        Me.Label3.Height = 0.3615!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 9.054001!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "Avg. Seat Fill %"
        Me.Label3.Top = 0.634!
        Me.Label3.Width = 0.875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnitDescription, Me.txtCourses, Me.txtClassMeetings, Me.txtClassHours, Me.txtActualEnrollment, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.txtAC, Me.txtEstimatedEnrollment, Me.txtEC, Me.txtSeatFill})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtUnitDescription
        '
        Me.txtUnitDescription.DataField = "UnitDescription"
        Me.txtUnitDescription.Height = 0.1875!
        Me.txtUnitDescription.Left = 0.0875!
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.Text = "UnitDescription"
        Me.txtUnitDescription.Top = 0.0!
        Me.txtUnitDescription.Width = 1.9825!
        '
        'txtCourses
        '
        Me.txtCourses.DataField = "Courses"
        Me.txtCourses.Height = 0.1875!
        Me.txtCourses.Left = 2.193!
        Me.txtCourses.Name = "txtCourses"
        Me.txtCourses.OutputFormat = resources.GetString("txtCourses.OutputFormat")
        Me.txtCourses.Style = "text-align: right"
        Me.txtCourses.Text = "Courses"
        Me.txtCourses.Top = 0.0!
        Me.txtCourses.Width = 0.6494999!
        '
        'txtClassMeetings
        '
        Me.txtClassMeetings.DataField = "ClassMeetings"
        Me.txtClassMeetings.Height = 0.1875!
        Me.txtClassMeetings.Left = 3.483!
        Me.txtClassMeetings.Name = "txtClassMeetings"
        Me.txtClassMeetings.OutputFormat = resources.GetString("txtClassMeetings.OutputFormat")
        Me.txtClassMeetings.Style = "text-align: right"
        Me.txtClassMeetings.Text = "ClassMeetings"
        Me.txtClassMeetings.Top = 0.0!
        Me.txtClassMeetings.Width = 0.6399999!
        '
        'txtClassHours
        '
        Me.txtClassHours.DataField = "ClassHours"
        Me.txtClassHours.Height = 0.1875!
        Me.txtClassHours.Left = 4.748!
        Me.txtClassHours.Name = "txtClassHours"
        Me.txtClassHours.OutputFormat = resources.GetString("txtClassHours.OutputFormat")
        Me.txtClassHours.Style = "text-align: right"
        Me.txtClassHours.Text = "ClassHours"
        Me.txtClassHours.Top = 0.0!
        Me.txtClassHours.Width = 0.6350002!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 7.55!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.OutputFormat = resources.GetString("txtActualEnrollment.OutputFormat")
        Me.txtActualEnrollment.Style = "text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.0!
        Me.txtActualEnrollment.Width = 0.8760006!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "CC"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 2.905!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.Text = "100.00"
        Me.TextBox6.Top = 0.0!
        Me.TextBox6.Width = 0.5!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "MC"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 4.178!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.Text = "100.00"
        Me.TextBox7.Top = 0.0!
        Me.TextBox7.Width = 0.5!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "HC"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 5.438!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.Text = "100.00"
        Me.TextBox8.Top = 0.001!
        Me.TextBox8.Width = 0.5!
        '
        'txtAC
        '
        Me.txtAC.DataField = "AC"
        Me.txtAC.Height = 0.1875!
        Me.txtAC.Left = 8.488001!
        Me.txtAC.Name = "txtAC"
        Me.txtAC.OutputFormat = resources.GetString("txtAC.OutputFormat")
        Me.txtAC.Style = "text-align: right"
        Me.txtAC.Text = "AC"
        Me.txtAC.Top = 0.0!
        Me.txtAC.Width = 0.5!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 5.999!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.OutputFormat = resources.GetString("txtEstimatedEnrollment.OutputFormat")
        Me.txtEstimatedEnrollment.Style = "text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.002!
        Me.txtEstimatedEnrollment.Width = 0.9059999!
        '
        'txtEC
        '
        Me.txtEC.DataField = "EC"
        Me.txtEC.Height = 0.1875!
        Me.txtEC.Left = 6.987!
        Me.txtEC.Name = "txtEC"
        Me.txtEC.OutputFormat = resources.GetString("txtEC.OutputFormat")
        Me.txtEC.Style = "text-align: right"
        Me.txtEC.Text = "EC"
        Me.txtEC.Top = 0.0!
        Me.txtEC.Width = 0.5!
        '
        'txtSeatFill
        '
        Me.txtSeatFill.DataField = "SeatFill"
        Me.txtSeatFill.Height = 0.1875!
        Me.txtSeatFill.Left = 9.054001!
        Me.txtSeatFill.Name = "txtSeatFill"
        Me.txtSeatFill.OutputFormat = resources.GetString("txtSeatFill.OutputFormat")
        Me.txtSeatFill.Style = "text-align: right"
        Me.txtSeatFill.Text = "SeatFill"
        Me.txtSeatFill.Top = 0.0!
        Me.txtSeatFill.Width = 0.875001!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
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
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.CanShrink = True
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalCourses, Me.txtTotal, Me.Line8, Me.txtTotalClassMeetings, Me.txtTotalClassHours, Me.txtTotalActualEnrollment, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.txtTotalEstimatedEnrollment, Me.TextBox4})
        Me.ReportFooter.Height = 0.3958333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalCourses
        '
        Me.txtTotalCourses.DataField = "Courses"
        Me.txtTotalCourses.Height = 0.1875!
        Me.txtTotalCourses.Left = 2.193!
        Me.txtTotalCourses.Name = "txtTotalCourses"
        Me.txtTotalCourses.OutputFormat = resources.GetString("txtTotalCourses.OutputFormat")
        Me.txtTotalCourses.Style = "text-align: right"
        Me.txtTotalCourses.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalCourses.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalCourses.Text = "Courses"
        Me.txtTotalCourses.Top = 0.125!
        Me.txtTotalCourses.Width = 0.6494999!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 1.623!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 0.5!
        '
        'Line8
        '
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 2.193!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06900001!
        Me.Line8.Width = 6.795001!
        Me.Line8.X1 = 2.193!
        Me.Line8.X2 = 8.988001!
        Me.Line8.Y1 = 0.06900001!
        Me.Line8.Y2 = 0.06900001!
        '
        'txtTotalClassMeetings
        '
        Me.txtTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtTotalClassMeetings.Height = 0.1875!
        Me.txtTotalClassMeetings.Left = 3.483!
        Me.txtTotalClassMeetings.Name = "txtTotalClassMeetings"
        Me.txtTotalClassMeetings.OutputFormat = resources.GetString("txtTotalClassMeetings.OutputFormat")
        Me.txtTotalClassMeetings.Style = "text-align: right"
        Me.txtTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalClassMeetings.Text = "ClassMeetings"
        Me.txtTotalClassMeetings.Top = 0.125!
        Me.txtTotalClassMeetings.Width = 0.6399999!
        '
        'txtTotalClassHours
        '
        Me.txtTotalClassHours.DataField = "ClassHours"
        Me.txtTotalClassHours.Height = 0.1875!
        Me.txtTotalClassHours.Left = 4.748!
        Me.txtTotalClassHours.Name = "txtTotalClassHours"
        Me.txtTotalClassHours.OutputFormat = resources.GetString("txtTotalClassHours.OutputFormat")
        Me.txtTotalClassHours.Style = "text-align: right"
        Me.txtTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalClassHours.Text = "ClassHours"
        Me.txtTotalClassHours.Top = 0.125!
        Me.txtTotalClassHours.Width = 0.6350002!
        '
        'txtTotalActualEnrollment
        '
        Me.txtTotalActualEnrollment.DataField = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Height = 0.1875!
        Me.txtTotalActualEnrollment.Left = 7.55!
        Me.txtTotalActualEnrollment.Name = "txtTotalActualEnrollment"
        Me.txtTotalActualEnrollment.OutputFormat = resources.GetString("txtTotalActualEnrollment.OutputFormat")
        Me.txtTotalActualEnrollment.Style = "text-align: right"
        Me.txtTotalActualEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtTotalActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalActualEnrollment.Text = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Top = 0.125!
        Me.txtTotalActualEnrollment.Width = 0.8760006!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1875!
        Me.TextBox13.Left = 2.905!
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
        Me.TextBox14.Left = 4.178!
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
        Me.TextBox15.Left = 5.438!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "text-align: right"
        Me.TextBox15.Text = "100.00"
        Me.TextBox15.Top = 0.126!
        Me.TextBox15.Width = 0.5!
        '
        'TextBox16
        '
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 8.488001!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
        Me.TextBox16.Text = "100.00"
        Me.TextBox16.Top = 0.125!
        Me.TextBox16.Width = 0.5!
        '
        'txtTotalEstimatedEnrollment
        '
        Me.txtTotalEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Height = 0.1875!
        Me.txtTotalEstimatedEnrollment.Left = 5.999!
        Me.txtTotalEstimatedEnrollment.Name = "txtTotalEstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.OutputFormat = resources.GetString("txtTotalEstimatedEnrollment.OutputFormat")
        Me.txtTotalEstimatedEnrollment.Style = "text-align: right"
        Me.txtTotalEstimatedEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtTotalEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Top = 0.126!
        Me.txtTotalEstimatedEnrollment.Width = 0.9059999!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 6.987!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.Text = "100.00"
        Me.TextBox4.Top = 0.124!
        Me.TextBox4.Width = 0.5!
        '
        'ghDays
        '
        Me.ghDays.DataField = "Days"
        Me.ghDays.Height = 0.0!
        Me.ghDays.Name = "ghDays"
        '
        'gfDays
        '
        Me.gfDays.Height = 0.0!
        Me.gfDays.Name = "gfDays"
        '
        'ghStartTime
        '
        Me.ghStartTime.DataField = "StartTime"
        Me.ghStartTime.Height = 0.0!
        Me.ghStartTime.Name = "ghStartTime"
        '
        'txtDays
        '
        Me.txtDays.DataField = "Days"
        Me.txtDays.Height = 0.1875!
        Me.txtDays.Left = 7.188!
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Style = "color: Red; font-size: 10pt; font-weight: normal; ddo-char-set: 1"
        Me.txtDays.Text = "Days"
        Me.txtDays.Top = 0.06!
        Me.txtDays.Visible = False
        Me.txtDays.Width = 0.8750002!
        '
        'txtStartTime
        '
        Me.txtStartTime.DataField = "StartTime"
        Me.txtStartTime.Height = 0.1875!
        Me.txtStartTime.Left = 8.118001!
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Style = "color: Red; font-size: 10pt; font-weight: normal; text-align: right; ddo-char-set" &
    ": 1"
        Me.txtStartTime.Text = "StartTime"
        Me.txtStartTime.Top = 0.06!
        Me.txtStartTime.Visible = False
        Me.txtStartTime.Width = 0.8750002!
        '
        'txtEndTime
        '
        Me.txtEndTime.DataField = "EndTime"
        Me.txtEndTime.Height = 0.1875!
        Me.txtEndTime.Left = 9.055001!
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Style = "color: Red; font-size: 10pt; font-weight: normal; text-align: right; ddo-char-set" &
    ": 1"
        Me.txtEndTime.Text = "EndTime"
        Me.txtEndTime.Top = 0.06!
        Me.txtEndTime.Visible = False
        Me.txtEndTime.Width = 0.8750002!
        '
        'txtTimeBlock
        '
        Me.txtTimeBlock.Height = 0.1875!
        Me.txtTimeBlock.Left = 0.008!
        Me.txtTimeBlock.Name = "txtTimeBlock"
        Me.txtTimeBlock.Style = "font-weight: bold"
        Me.txtTimeBlock.Text = "TimeBlock"
        Me.txtTimeBlock.Top = 0.06!
        Me.txtTimeBlock.Width = 2.527!
        '
        'gfStartTime
        '
        Me.gfStartTime.CanShrink = True
        Me.gfStartTime.Height = 0.0!
        Me.gfStartTime.Name = "gfStartTime"
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Courses"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 2.193!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "text-align: right"
        Me.TextBox1.SummaryGroup = "ghEndTime"
        Me.TextBox1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox1.Text = "Courses"
        Me.TextBox1.Top = 0.063!
        Me.TextBox1.Width = 0.6494998!
        '
        'TextBox2
        '
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 1.623!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "text-align: right"
        Me.TextBox2.Text = "Total"
        Me.TextBox2.Top = 0.063!
        Me.TextBox2.Width = 0.5!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 2.193!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.02!
        Me.Line4.Width = 6.795001!
        Me.Line4.X1 = 2.193!
        Me.Line4.X2 = 8.988001!
        Me.Line4.Y1 = 0.02!
        Me.Line4.Y2 = 0.02!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "ClassMeetings"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 3.483001!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "text-align: right"
        Me.TextBox3.SummaryGroup = "ghEndTime"
        Me.TextBox3.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox3.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox3.Text = "ClassMeetings"
        Me.TextBox3.Top = 0.06299994!
        Me.TextBox3.Width = 0.6399999!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "ClassHours"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 4.748001!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "text-align: right"
        Me.TextBox5.SummaryGroup = "ghEndTime"
        Me.TextBox5.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox5.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox5.Text = "ClassHours"
        Me.TextBox5.Top = 0.063!
        Me.TextBox5.Width = 0.6349999!
        '
        'TextBox9
        '
        Me.TextBox9.DataField = "ActualEnrollment"
        Me.TextBox9.Height = 0.1875!
        Me.TextBox9.Left = 7.55!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = resources.GetString("TextBox9.OutputFormat")
        Me.TextBox9.Style = "text-align: right"
        Me.TextBox9.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.TextBox9.SummaryGroup = "ghEndTime"
        Me.TextBox9.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox9.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox9.Text = "ActualEnrollment"
        Me.TextBox9.Top = 0.063!
        Me.TextBox9.Width = 0.8760006!
        '
        'TextBox10
        '
        Me.TextBox10.Height = 0.1875!
        Me.TextBox10.Left = 2.905!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "text-align: right"
        Me.TextBox10.Text = "100.00"
        Me.TextBox10.Top = 0.063!
        Me.TextBox10.Width = 0.5!
        '
        'TextBox11
        '
        Me.TextBox11.Height = 0.1875!
        Me.TextBox11.Left = 4.178!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "text-align: right"
        Me.TextBox11.Text = "100.00"
        Me.TextBox11.Top = 0.06299994!
        Me.TextBox11.Width = 0.5!
        '
        'TextBox12
        '
        Me.TextBox12.Height = 0.1875!
        Me.TextBox12.Left = 5.438001!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "text-align: right"
        Me.TextBox12.Text = "100.00"
        Me.TextBox12.Top = 0.064!
        Me.TextBox12.Width = 0.5!
        '
        'TextBox17
        '
        Me.TextBox17.Height = 0.1875!
        Me.TextBox17.Left = 8.488001!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "text-align: right"
        Me.TextBox17.Text = "100.00"
        Me.TextBox17.Top = 0.063!
        Me.TextBox17.Width = 0.5!
        '
        'TextBox18
        '
        Me.TextBox18.DataField = "EstimatedEnrollment"
        Me.TextBox18.Height = 0.1875!
        Me.TextBox18.Left = 5.999001!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "text-align: right"
        Me.TextBox18.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.TextBox18.SummaryGroup = "ghEndTime"
        Me.TextBox18.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox18.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox18.Text = "EstimatedEnrollment"
        Me.TextBox18.Top = 0.064!
        Me.TextBox18.Width = 0.9059999!
        '
        'TextBox19
        '
        Me.TextBox19.Height = 0.1875!
        Me.TextBox19.Left = 6.987!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = resources.GetString("TextBox19.OutputFormat")
        Me.TextBox19.Style = "text-align: right"
        Me.TextBox19.Text = "100.00"
        Me.TextBox19.Top = 0.062!
        Me.TextBox19.Width = 0.5!
        '
        'ghEndTime
        '
        Me.ghEndTime.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeBlock, Me.txtStartTime, Me.txtEndTime, Me.txtDays})
        Me.ghEndTime.DataField = "EndTime"
        Me.ghEndTime.Height = 0.302!
        Me.ghEndTime.Name = "ghEndTime"
        '
        'gfEndTime
        '
        Me.gfEndTime.CanShrink = True
        Me.gfEndTime.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.Line4, Me.TextBox3, Me.TextBox5, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox17, Me.TextBox18, Me.TextBox19})
        Me.gfEndTime.Height = 0.314!
        Me.gfEndTime.Name = "gfEndTime"
        '
        'rptAcademicUnitStatistics_ByTimeBlock
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.00644!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghDays)
        Me.Sections.Add(Me.ghStartTime)
        Me.Sections.Add(Me.ghEndTime)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfEndTime)
        Me.Sections.Add(Me.gfStartTime)
        Me.Sections.Add(Me.gfDays)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fon" &
            "t-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnitDescription, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtUnitDescription As DataDynamics.ActiveReports.TextBox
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
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEC As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghDays As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfDays As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents ghStartTime As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfStartTime As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDays As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEndTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBlock As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSeatFill As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghEndTime As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfEndTime As DataDynamics.ActiveReports.GroupFooter
End Class
