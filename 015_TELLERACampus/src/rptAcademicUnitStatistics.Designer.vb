<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAcademicUnitStatistics
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptAcademicUnitStatistics))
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
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.txtSeatFill = New DataDynamics.ActiveReports.TextBox()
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAcademicUnit, Me.txtReportComment, Me.lblSections, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Line16, Me.Label1, Me.Label2, Me.Label3})
        Me.PageHeader.Height = 1.0625F
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25F
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0F
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0505F
        Me.lblCompanyName.Width = 3.9375F
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25F
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125F
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Academic Unit Statistics"
        Me.lblReportTitle.Top = 0.05F
        Me.lblReportTitle.Width = 5.875F
        '
        'lblAcademicUnit
        '
        Me.lblAcademicUnit.Height = 0.1875F
        Me.lblAcademicUnit.HyperLink = Nothing
        Me.lblAcademicUnit.Left = 0.087F
        Me.lblAcademicUnit.Name = "lblAcademicUnit"
        Me.lblAcademicUnit.Style = "font-weight: bold"
        Me.lblAcademicUnit.Text = "Academic Unit"
        Me.lblAcademicUnit.Top = 0.788F
        Me.lblAcademicUnit.Width = 1.983F
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2F
        Me.txtReportComment.Left = 1.75F
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35F
        Me.txtReportComment.Width = 6.5F
        '
        'lblSections
        '
        Me.lblSections.Height = 0.1875F
        Me.lblSections.HyperLink = Nothing
        Me.lblSections.Left = 2.1285F
        Me.lblSections.Name = "lblSections"
        Me.lblSections.Style = "font-weight: bold; text-align: right"
        Me.lblSections.Text = "Sections"
        Me.lblSections.Top = 0.788F
        Me.lblSections.Width = 0.6494999F
        '
        'Label5
        '
        Me.Label5.Height = 0.3644999F
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.4055F
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Class Meetings"
        Me.Label5.Top = 0.612F
        Me.Label5.Width = 0.6535001F
        '
        'Label6
        '
        Me.Label6.Height = 0.3635F
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.6945F
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Class Hours"
        Me.Label6.Top = 0.6100001F
        Me.Label6.Width = 0.6565003F
        '
        'Label7
        '
        Me.Label7.Height = 0.3644999F
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.548001F
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold; text-align: right"
        Me.Label7.Text = "Avg. Act. Enroll"
        Me.Label7.Top = 0.612F
        Me.Label7.Width = 0.9064999F
        '
        'Label8
        '
        Me.Label8.Height = 0.1875F
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.8405F
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "% "
        Me.Label8.Top = 0.788F
        Me.Label8.Width = 0.5F
        '
        'Label9
        '
        Me.Label9.Height = 0.1875F
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.125F
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; text-align: right"
        Me.Label9.Text = "% "
        Me.Label9.Top = 0.7870001F
        Me.Label9.Width = 0.5F
        '
        'Label10
        '
        Me.Label10.Height = 0.1875F
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.434F
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-weight: bold; text-align: right"
        Me.Label10.Text = "% "
        Me.Label10.Top = 0.789F
        Me.Label10.Width = 0.5F
        '
        'Label11
        '
        Me.Label11.Height = 0.1875F
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 8.507F
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-weight: bold; text-align: right"
        Me.Label11.Text = "% "
        Me.Label11.Top = 0.788F
        Me.Label11.Width = 0.5F
        '
        'Line16
        '
        Me.Line16.Height = 0.0F
        Me.Line16.Left = 0.00644445F
        Me.Line16.LineWeight = 1.0F
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.007444F
        Me.Line16.Width = 9.999996F
        Me.Line16.X1 = 0.00644445F
        Me.Line16.X2 = 10.00644F
        Me.Line16.Y1 = 1.007444F
        Me.Line16.Y2 = 1.007444F
        '
        'Label1
        '
        Me.Label1.Height = 0.3634999F
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.994999F
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Avg. Est. Enroll"
        Me.Label1.Top = 0.613F
        Me.Label1.Width = 0.9175005F
        '
        'Label2
        '
        Me.Label2.Height = 0.1875F
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.985F
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "% "
        Me.Label2.Top = 0.7870001F
        Me.Label2.Width = 0.5F
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0F
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnitDescription, Me.txtCourses, Me.txtClassMeetings, Me.txtClassHours, Me.txtActualEnrollment, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.txtAC, Me.txtEstimatedEnrollment, Me.txtEC, Me.txtSeatFill})
        Me.Detail.Height = 0.2291667F
        Me.Detail.Name = "Detail"
        '
        'txtUnitDescription
        '
        Me.txtUnitDescription.DataField = "UnitDescription"
        Me.txtUnitDescription.Height = 0.1875F
        Me.txtUnitDescription.Left = 0.0875F
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.Text = "UnitDescription"
        Me.txtUnitDescription.Top = 0.0F
        Me.txtUnitDescription.Width = 1.9825F
        '
        'txtCourses
        '
        Me.txtCourses.DataField = "Courses"
        Me.txtCourses.Height = 0.1875F
        Me.txtCourses.Left = 2.128F
        Me.txtCourses.Name = "txtCourses"
        Me.txtCourses.OutputFormat = resources.GetString("txtCourses.OutputFormat")
        Me.txtCourses.Style = "text-align: right"
        Me.txtCourses.Text = "Courses"
        Me.txtCourses.Top = 0.0F
        Me.txtCourses.Width = 0.6494999F
        '
        'txtClassMeetings
        '
        Me.txtClassMeetings.DataField = "ClassMeetings"
        Me.txtClassMeetings.Height = 0.1875F
        Me.txtClassMeetings.Left = 3.419F
        Me.txtClassMeetings.Name = "txtClassMeetings"
        Me.txtClassMeetings.OutputFormat = resources.GetString("txtClassMeetings.OutputFormat")
        Me.txtClassMeetings.Style = "text-align: right"
        Me.txtClassMeetings.Text = "ClassMeetings"
        Me.txtClassMeetings.Top = 0.0F
        Me.txtClassMeetings.Width = 0.6399999F
        '
        'txtClassHours
        '
        Me.txtClassHours.DataField = "ClassHours"
        Me.txtClassHours.Height = 0.1875F
        Me.txtClassHours.Left = 4.694F
        Me.txtClassHours.Name = "txtClassHours"
        Me.txtClassHours.OutputFormat = resources.GetString("txtClassHours.OutputFormat")
        Me.txtClassHours.Style = "text-align: right"
        Me.txtClassHours.Text = "ClassHours"
        Me.txtClassHours.Top = 0.0F
        Me.txtClassHours.Width = 0.6570001F
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875F
        Me.txtActualEnrollment.Left = 7.548F
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.OutputFormat = resources.GetString("txtActualEnrollment.OutputFormat")
        Me.txtActualEnrollment.Style = "text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.0F
        Me.txtActualEnrollment.Width = 0.9060004F
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "CC"
        Me.TextBox6.Height = 0.1875F
        Me.TextBox6.Left = 2.84F
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.Text = "100.00"
        Me.TextBox6.Top = 0.0F
        Me.TextBox6.Width = 0.5F
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "MC"
        Me.TextBox7.Height = 0.1875F
        Me.TextBox7.Left = 4.125F
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.Text = "100.00"
        Me.TextBox7.Top = 0.0F
        Me.TextBox7.Width = 0.5F
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "HC"
        Me.TextBox8.Height = 0.1875F
        Me.TextBox8.Left = 5.434F
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.Text = "100.00"
        Me.TextBox8.Top = 0.0F
        Me.TextBox8.Width = 0.5F
        '
        'txtAC
        '
        Me.txtAC.DataField = "AC"
        Me.txtAC.Height = 0.1875F
        Me.txtAC.Left = 8.507F
        Me.txtAC.Name = "txtAC"
        Me.txtAC.OutputFormat = resources.GetString("txtAC.OutputFormat")
        Me.txtAC.Style = "text-align: right"
        Me.txtAC.Text = "AC"
        Me.txtAC.Top = 0.0F
        Me.txtAC.Width = 0.5F
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875F
        Me.txtEstimatedEnrollment.Left = 5.995F
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.OutputFormat = resources.GetString("txtEstimatedEnrollment.OutputFormat")
        Me.txtEstimatedEnrollment.Style = "text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.0F
        Me.txtEstimatedEnrollment.Width = 0.9169996F
        '
        'txtEC
        '
        Me.txtEC.DataField = "EC"
        Me.txtEC.Height = 0.1875F
        Me.txtEC.Left = 6.985F
        Me.txtEC.Name = "txtEC"
        Me.txtEC.OutputFormat = resources.GetString("txtEC.OutputFormat")
        Me.txtEC.Style = "text-align: right"
        Me.txtEC.Text = "EC"
        Me.txtEC.Top = 0.0F
        Me.txtEC.Width = 0.5F
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333F
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0F
        Me.Line3.Left = 0.0F
        Me.Line3.LineWeight = 1.0F
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666F
        Me.Line3.Width = 10.0F
        Me.Line3.X1 = 0.0F
        Me.Line3.X2 = 10.0F
        Me.Line3.Y1 = 0.07291666F
        Me.Line3.Y2 = 0.07291666F
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875F
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0F
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1354167F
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
        Me.lblReportFooterDate.Top = 0.1428611F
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
        Me.lblPages.Top = 0.1354167F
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
        Me.txtPageNumber.Top = 0.1354167F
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
        Me.txtNumberOfPages.Top = 0.1354167F
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875F
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0F
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalCourses, Me.txtTotal, Me.Line8, Me.txtTotalClassMeetings, Me.txtTotalClassHours, Me.txtTotalActualEnrollment, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.txtTotalEstimatedEnrollment, Me.TextBox4})
        Me.ReportFooter.Height = 0.3958333F
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalCourses
        '
        Me.txtTotalCourses.DataField = "Courses"
        Me.txtTotalCourses.Height = 0.1875F
        Me.txtTotalCourses.Left = 2.128F
        Me.txtTotalCourses.Name = "txtTotalCourses"
        Me.txtTotalCourses.OutputFormat = resources.GetString("txtTotalCourses.OutputFormat")
        Me.txtTotalCourses.Style = "text-align: right"
        Me.txtTotalCourses.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalCourses.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalCourses.Text = "Courses"
        Me.txtTotalCourses.Top = 0.125F
        Me.txtTotalCourses.Width = 0.6494999F
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875F
        Me.txtTotal.Left = 1.558F
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125F
        Me.txtTotal.Width = 0.5F
        '
        'Line8
        '
        Me.Line8.Height = 7.450581E-09F
        Me.Line8.Left = 2.128F
        Me.Line8.LineWeight = 1.0F
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06900001F
        Me.Line8.Width = 6.879F
        Me.Line8.X1 = 2.128F
        Me.Line8.X2 = 9.007F
        Me.Line8.Y1 = 0.06900001F
        Me.Line8.Y2 = 0.06900001F
        '
        'txtTotalClassMeetings
        '
        Me.txtTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtTotalClassMeetings.Height = 0.1875F
        Me.txtTotalClassMeetings.Left = 3.419F
        Me.txtTotalClassMeetings.Name = "txtTotalClassMeetings"
        Me.txtTotalClassMeetings.OutputFormat = resources.GetString("txtTotalClassMeetings.OutputFormat")
        Me.txtTotalClassMeetings.Style = "text-align: right"
        Me.txtTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalClassMeetings.Text = "ClassMeetings"
        Me.txtTotalClassMeetings.Top = 0.125F
        Me.txtTotalClassMeetings.Width = 0.6399999F
        '
        'txtTotalClassHours
        '
        Me.txtTotalClassHours.DataField = "ClassHours"
        Me.txtTotalClassHours.Height = 0.1875F
        Me.txtTotalClassHours.Left = 4.694F
        Me.txtTotalClassHours.Name = "txtTotalClassHours"
        Me.txtTotalClassHours.OutputFormat = resources.GetString("txtTotalClassHours.OutputFormat")
        Me.txtTotalClassHours.Style = "text-align: right"
        Me.txtTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalClassHours.Text = "ClassHours"
        Me.txtTotalClassHours.Top = 0.125F
        Me.txtTotalClassHours.Width = 0.6570001F
        '
        'txtTotalActualEnrollment
        '
        Me.txtTotalActualEnrollment.DataField = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Height = 0.1875F
        Me.txtTotalActualEnrollment.Left = 7.548F
        Me.txtTotalActualEnrollment.Name = "txtTotalActualEnrollment"
        Me.txtTotalActualEnrollment.OutputFormat = resources.GetString("txtTotalActualEnrollment.OutputFormat")
        Me.txtTotalActualEnrollment.Style = "text-align: right"
        Me.txtTotalActualEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtTotalActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalActualEnrollment.Text = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Top = 0.125F
        Me.txtTotalActualEnrollment.Width = 0.9060004F
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1875F
        Me.TextBox13.Left = 2.84F
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "text-align: right"
        Me.TextBox13.Text = "100.00"
        Me.TextBox13.Top = 0.125F
        Me.TextBox13.Width = 0.5F
        '
        'TextBox14
        '
        Me.TextBox14.Height = 0.1875F
        Me.TextBox14.Left = 4.125F
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "text-align: right"
        Me.TextBox14.Text = "100.00"
        Me.TextBox14.Top = 0.125F
        Me.TextBox14.Width = 0.5F
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.1875F
        Me.TextBox15.Left = 5.434F
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "text-align: right"
        Me.TextBox15.Text = "100.00"
        Me.TextBox15.Top = 0.125F
        Me.TextBox15.Width = 0.5F
        '
        'TextBox16
        '
        Me.TextBox16.Height = 0.1875F
        Me.TextBox16.Left = 8.507F
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
        Me.TextBox16.Text = "100.00"
        Me.TextBox16.Top = 0.125F
        Me.TextBox16.Width = 0.5F
        '
        'txtTotalEstimatedEnrollment
        '
        Me.txtTotalEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Height = 0.1875F
        Me.txtTotalEstimatedEnrollment.Left = 5.995F
        Me.txtTotalEstimatedEnrollment.Name = "txtTotalEstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.OutputFormat = resources.GetString("txtTotalEstimatedEnrollment.OutputFormat")
        Me.txtTotalEstimatedEnrollment.Style = "text-align: right"
        Me.txtTotalEstimatedEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtTotalEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Top = 0.124F
        Me.txtTotalEstimatedEnrollment.Width = 0.9169996F
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875F
        Me.TextBox4.Left = 6.985F
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.Text = "100.00"
        Me.TextBox4.Top = 0.124F
        Me.TextBox4.Width = 0.5F
        '
        'Label3
        '
        Me.Label3.Height = 0.3615001F
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 9.063001F
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right"
        Me.Label3.Text = "Avg. Seat Fill %"
        Me.Label3.Top = 0.615F
        Me.Label3.Width = 0.875F
        '
        'txtSeatFill
        '
        Me.txtSeatFill.DataField = "SeatFill"
        Me.txtSeatFill.Height = 0.1875F
        Me.txtSeatFill.Left = 9.063001F
        Me.txtSeatFill.Name = "txtSeatFill"
        Me.txtSeatFill.OutputFormat = resources.GetString("txtSeatFill.OutputFormat")
        Me.txtSeatFill.Style = "text-align: right"
        Me.txtSeatFill.Text = "SeatFill"
        Me.txtSeatFill.Top = 0.0F
        Me.txtSeatFill.Width = 0.8750007F
        '
        'rptAcademicUnitStatistics
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2F
        Me.PageSettings.Margins.Left = 0.5F
        Me.PageSettings.Margins.Right = 0.4F
        Me.PageSettings.Margins.Top = 0.2F
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0F
        Me.PageSettings.PaperWidth = 8.5F
        Me.PrintWidth = 10.00644F
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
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
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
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
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSeatFill As DataDynamics.ActiveReports.TextBox
End Class
