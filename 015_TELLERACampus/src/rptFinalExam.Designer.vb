Partial Public Class rptFinalExam
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportName = New DataDynamics.ActiveReports.Label()
        Me.lblTerm = New DataDynamics.ActiveReports.Label()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.lblCourse = New DataDynamics.ActiveReports.Label()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblTimeEventStart = New DataDynamics.ActiveReports.Label()
        Me.lblInstructor = New DataDynamics.ActiveReports.Label()
        Me.lblUnit = New DataDynamics.ActiveReports.Label()
        Me.lblBuilding = New DataDynamics.ActiveReports.Label()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.txtCourse = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtInstructor = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.1875!
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-weight: bold; font-size: 12pt; text-align: center; "
        Me.lblCompanyName.Text = "Company Name"
        Me.lblCompanyName.Top = 0.0!
        Me.lblCompanyName.Width = 10.0!
        '
        'lblReportName
        '
        Me.lblReportName.Height = 0.1875!
        Me.lblReportName.Left = 0.0!
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Style = "font-weight: bold; font-size: 11pt; text-align: center; "
        Me.lblReportName.Text = "Final Exam Schedule"
        Me.lblReportName.Top = 0.25!
        Me.lblReportName.Width = 10.0!
        '
        'lblTerm
        '
        Me.lblTerm.Height = 0.1875!
        Me.lblTerm.Left = 0.0!
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Style = "font-size: 10pt; text-align: center; "
        Me.lblTerm.Text = ""
        Me.lblTerm.Top = 0.5!
        Me.lblTerm.Width = 10.0!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.1875!
        Me.txtReportComment.Left = 0.0!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "font-size: 8pt; "
        Me.txtReportComment.CanGrow = True
        Me.txtReportComment.Text = ""
        Me.txtReportComment.Top = 0.75!
        Me.txtReportComment.Width = 10.0!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.Left = 0.0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblCourse.Text = "Course"
        Me.lblCourse.Top = 1.0!
        Me.lblCourse.Width = 1.6!
        '
        'lblDate
        '
        Me.lblDate.Height = 0.1875!
        Me.lblDate.Left = 1.6!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblDate.Text = "Date"
        Me.lblDate.Top = 1.0!
        Me.lblDate.Width = 0.9!
        '
        'lblTimeEventStart
        '
        Me.lblTimeEventStart.Height = 0.1875!
        Me.lblTimeEventStart.Left = 2.5!
        Me.lblTimeEventStart.Name = "lblTimeEventStart"
        Me.lblTimeEventStart.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblTimeEventStart.Text = "Start"
        Me.lblTimeEventStart.Top = 1.0!
        Me.lblTimeEventStart.Width = 0.8!
        '
        'lblInstructor
        '
        Me.lblInstructor.Height = 0.1875!
        Me.lblInstructor.Left = 3.3!
        Me.lblInstructor.Name = "lblInstructor"
        Me.lblInstructor.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblInstructor.Text = "Instructor"
        Me.lblInstructor.Top = 1.0!
        Me.lblInstructor.Width = 1.7!
        '
        'lblUnit
        '
        Me.lblUnit.Height = 0.1875!
        Me.lblUnit.Left = 5.0!
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblUnit.Text = "Unit"
        Me.lblUnit.Top = 1.0!
        Me.lblUnit.Width = 1.6!
        '
        'lblBuilding
        '
        Me.lblBuilding.Height = 0.1875!
        Me.lblBuilding.Left = 6.6!
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblBuilding.Text = "Building"
        Me.lblBuilding.Top = 1.0!
        Me.lblBuilding.Width = 1.7!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.Left = 8.3!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-weight: bold; font-size: 8pt; "
        Me.lblRoom.Text = "Room"
        Me.lblRoom.Top = 1.0!
        Me.lblRoom.Width = 1.7!
        '
        'Line1
        '
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 1.1875!
        Me.Line1.Y2 = 1.1875!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblTerm, Me.txtReportComment, Me.lblCourse, Me.lblDate, Me.lblTimeEventStart, Me.lblInstructor, Me.lblUnit, Me.lblBuilding, Me.lblRoom, Me.Line1})
        Me.PageHeader.Height = 1.25!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtCourse
        '
        Me.txtCourse.Height = 0.1875!
        Me.txtCourse.Left = 0.0!
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Style = "font-size: 8pt; "
        Me.txtCourse.DataField = "Course"
        Me.txtCourse.Text = "Course"
        Me.txtCourse.Top = 0.0!
        Me.txtCourse.Width = 1.6!
        '
        'txtDate
        '
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 1.6!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; "
        Me.txtDate.DataField = "Date"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0.0!
        Me.txtDate.Width = 0.9!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.Height = 0.1875!
        Me.txtTimeEventStart.Left = 2.5!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; "
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 0.0!
        Me.txtTimeEventStart.Width = 0.8!
        '
        'txtInstructor
        '
        Me.txtInstructor.Height = 0.1875!
        Me.txtInstructor.Left = 3.3!
        Me.txtInstructor.Name = "txtInstructor"
        Me.txtInstructor.Style = "font-size: 8pt; "
        Me.txtInstructor.DataField = "Instructor"
        Me.txtInstructor.Text = "Instructor"
        Me.txtInstructor.Top = 0.0!
        Me.txtInstructor.Width = 1.7!
        '
        'txtUnit
        '
        Me.txtUnit.Height = 0.1875!
        Me.txtUnit.Left = 5.0!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Style = "font-size: 8pt; "
        Me.txtUnit.DataField = "Unit"
        Me.txtUnit.Text = "Unit"
        Me.txtUnit.Top = 0.0!
        Me.txtUnit.Width = 1.6!
        '
        'txtBuilding
        '
        Me.txtBuilding.Height = 0.1875!
        Me.txtBuilding.Left = 6.6!
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Style = "font-size: 8pt; "
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.Text = "Building"
        Me.txtBuilding.Top = 0.0!
        Me.txtBuilding.Width = 1.7!
        '
        'txtRoom
        '
        Me.txtRoom.Height = 0.1875!
        Me.txtRoom.Left = 8.3!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "font-size: 8pt; "
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0.0!
        Me.txtRoom.Width = 1.7!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCourse, Me.txtDate, Me.txtTimeEventStart, Me.txtInstructor, Me.txtUnit, Me.txtBuilding, Me.txtRoom})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'Line3
        '
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.Left = 0.0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; "
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.Left = 3.8125!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: center; "
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.Left = 7.375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: right; "
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 2.625!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 6.25!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 6.5!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Width = 0.25!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblReportFooterDate, Me.lblPages, Me.lblTELLERA, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptFinalExam
        '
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
    End Sub

    Friend WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTimeEventStart As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInstructor As DataDynamics.ActiveReports.Label
    Friend WithEvents lblUnit As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBuilding As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCourse As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInstructor As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
End Class
