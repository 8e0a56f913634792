<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
	Partial Public Class rptRoomStatistics
	Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub
	
	'ActiveReports overrides Dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'NOTE: The following procedure is required by ActiveReports Designer
	'It can be modified using ActiveReports Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomStatistics))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblBuilding = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblEnrollment = New DataDynamics.ActiveReports.Label
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.lblAttendance = New DataDynamics.ActiveReports.Label
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtUtilization = New DataDynamics.ActiveReports.TextBox
        Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtMaxCapacity = New DataDynamics.ActiveReports.TextBox
        Me.txtSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.txtRecordCount = New DataDynamics.ActiveReports.TextBox
        Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtGrandTotalClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalUtilization = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.linGrandTotalAttendance = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalMaxCapacity = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalRecordCount = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.txtGrandAvgClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandAvg = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandAvgClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandAvgActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandAvgMaxCapacity = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandAvgEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBuildingDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.txtTotalClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalUtilization = New DataDynamics.ActiveReports.TextBox
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.txtTotalActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.linTotalAttendance = New DataDynamics.ActiveReports.Line
        Me.txtTotalMaxCapacity = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.txtTotalSeatFill = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtTotalRecordCount = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.txtAvgClassMeetings = New DataDynamics.ActiveReports.TextBox
        Me.txtAverage = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgClassHours = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgActualEnrollment = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgMaxCapacity = New DataDynamics.ActiveReports.TextBox
        Me.txtAvgEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecordCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalRecordCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvgClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvgClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvgActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvgMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandAvgEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalRecordCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgClassMeetings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgClassHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvgEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblBuilding, Me.txtReportComment, Me.lblAmount, Me.Label6, Me.lblEnrollment, Me.Line16, Me.lblAttendance, Me.lblRoomDescription, Me.Label1, Me.Label2, Me.Label3})
        Me.PageHeader.Height = 1.052083!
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
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Classroom Utilization"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblBuilding
        '
        Me.lblBuilding.Height = 0.1875!
        Me.lblBuilding.HyperLink = Nothing
        Me.lblBuilding.Left = 0.0!
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Style = "font-weight: bold"
        Me.lblBuilding.Text = "Building"
        Me.lblBuilding.Top = 0.7875!
        Me.lblBuilding.Width = 1.75!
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
        'lblAmount
        '
        Me.lblAmount.Height = 0.375!
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 3.8745!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-weight: bold; text-align: right"
        Me.lblAmount.Text = "Class Meetings"
        Me.lblAmount.Top = 0.6000001!
        Me.lblAmount.Width = 0.875!
        '
        'Label6
        '
        Me.Label6.Height = 0.375!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.812!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Class Hours"
        Me.Label6.Top = 0.6000001!
        Me.Label6.Width = 0.6875!
        '
        'lblEnrollment
        '
        Me.lblEnrollment.Height = 0.3500001!
        Me.lblEnrollment.HyperLink = Nothing
        Me.lblEnrollment.Left = 6.562!
        Me.lblEnrollment.Name = "lblEnrollment"
        Me.lblEnrollment.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.lblEnrollment.Text = "Avg. Est. Enroll"
        Me.lblEnrollment.Top = 0.625!
        Me.lblEnrollment.Width = 0.8125!
        '
        'Line16
        '
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.006944444!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 1.006944!
        Me.Line16.Width = 9.999995!
        Me.Line16.X1 = 0.006944444!
        Me.Line16.X2 = 10.00694!
        Me.Line16.Y1 = 1.006944!
        Me.Line16.Y2 = 1.006944!
        '
        'lblAttendance
        '
        Me.lblAttendance.Height = 0.25!
        Me.lblAttendance.HyperLink = Nothing
        Me.lblAttendance.Left = 9.125!
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblAttendance.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.lblAttendance.Text = "Seat Fill"
        Me.lblAttendance.Top = 0.725!
        Me.lblAttendance.Width = 0.8125!
        '
        'lblRoomDescription
        '
        Me.lblRoomDescription.Height = 0.1875!
        Me.lblRoomDescription.HyperLink = Nothing
        Me.lblRoomDescription.Left = 1.801167!
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Style = "font-weight: bold"
        Me.lblRoomDescription.Text = "RoomDescription"
        Me.lblRoomDescription.Top = 0.7875001!
        Me.lblRoomDescription.Width = 2.010833!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.562!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Utilization"
        Me.Label1.Top = 0.7875001!
        Me.Label1.Width = 0.9375!
        '
        'Label2
        '
        Me.Label2.Height = 0.3500001!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 8.3125!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; text-align: right"
        Me.Label2.Text = "Max Capacity"
        Me.Label2.Top = 0.6249999!
        Me.Label2.Width = 0.75!
        '
        'Label3
        '
        Me.Label3.Height = 0.3500001!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.437!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; text-align: right; vertical-align: bottom"
        Me.Label3.Text = "Avg. Act. Enroll"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtClassMeetings, Me.txtClassHours, Me.txtUtilization, Me.txtActualEnrollment, Me.txtRoomDescription, Me.txtMaxCapacity, Me.txtSeatFill, Me.txtRecordCount, Me.txtEstimatedEnrollment})
        Me.Detail.Height = 0.2291667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtClassMeetings
        '
        Me.txtClassMeetings.DataField = "ClassMeetings"
        Me.txtClassMeetings.Height = 0.1875!
        Me.txtClassMeetings.Left = 3.875!
        Me.txtClassMeetings.Name = "txtClassMeetings"
        Me.txtClassMeetings.OutputFormat = resources.GetString("txtClassMeetings.OutputFormat")
        Me.txtClassMeetings.Style = "text-align: right"
        Me.txtClassMeetings.Text = "ClassMeetings"
        Me.txtClassMeetings.Top = 0.0!
        Me.txtClassMeetings.Width = 0.875!
        '
        'txtClassHours
        '
        Me.txtClassHours.DataField = "ClassHours"
        Me.txtClassHours.Height = 0.1875!
        Me.txtClassHours.Left = 4.8125!
        Me.txtClassHours.Name = "txtClassHours"
        Me.txtClassHours.OutputFormat = resources.GetString("txtClassHours.OutputFormat")
        Me.txtClassHours.Style = "text-align: right"
        Me.txtClassHours.Text = "ClassHours"
        Me.txtClassHours.Top = 0.0!
        Me.txtClassHours.Width = 0.6875!
        '
        'txtUtilization
        '
        Me.txtUtilization.DataField = "Utilization"
        Me.txtUtilization.Height = 0.1875!
        Me.txtUtilization.Left = 5.5625!
        Me.txtUtilization.Name = "txtUtilization"
        Me.txtUtilization.OutputFormat = resources.GetString("txtUtilization.OutputFormat")
        Me.txtUtilization.Style = "text-align: right"
        Me.txtUtilization.Text = "Utilization"
        Me.txtUtilization.Top = 0.0!
        Me.txtUtilization.Width = 0.9375!
        '
        'txtActualEnrollment
        '
        Me.txtActualEnrollment.DataField = "ActualEnrollment"
        Me.txtActualEnrollment.Height = 0.1875!
        Me.txtActualEnrollment.Left = 7.4375!
        Me.txtActualEnrollment.Name = "txtActualEnrollment"
        Me.txtActualEnrollment.OutputFormat = resources.GetString("txtActualEnrollment.OutputFormat")
        Me.txtActualEnrollment.Style = "text-align: right"
        Me.txtActualEnrollment.Text = "ActualEnrollment"
        Me.txtActualEnrollment.Top = 0.0!
        Me.txtActualEnrollment.Width = 0.8125!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 1.801!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0.0!
        Me.txtRoomDescription.Width = 2.011333!
        '
        'txtMaxCapacity
        '
        Me.txtMaxCapacity.DataField = "MaxCapacity"
        Me.txtMaxCapacity.Height = 0.1875!
        Me.txtMaxCapacity.Left = 8.3125!
        Me.txtMaxCapacity.Name = "txtMaxCapacity"
        Me.txtMaxCapacity.OutputFormat = resources.GetString("txtMaxCapacity.OutputFormat")
        Me.txtMaxCapacity.Style = "text-align: right"
        Me.txtMaxCapacity.Text = "MaxCapacity"
        Me.txtMaxCapacity.Top = 0.0!
        Me.txtMaxCapacity.Width = 0.75!
        '
        'txtSeatFill
        '
        Me.txtSeatFill.DataField = "SeatFill"
        Me.txtSeatFill.Height = 0.1875!
        Me.txtSeatFill.Left = 9.125!
        Me.txtSeatFill.Name = "txtSeatFill"
        Me.txtSeatFill.OutputFormat = resources.GetString("txtSeatFill.OutputFormat")
        Me.txtSeatFill.Style = "text-align: right"
        Me.txtSeatFill.Text = "SeatFill"
        Me.txtSeatFill.Top = 0.0!
        Me.txtSeatFill.Width = 0.8125!
        '
        'txtRecordCount
        '
        Me.txtRecordCount.DataField = "RecordCount"
        Me.txtRecordCount.Height = 0.1875!
        Me.txtRecordCount.Left = 0.0!
        Me.txtRecordCount.Name = "txtRecordCount"
        Me.txtRecordCount.OutputFormat = resources.GetString("txtRecordCount.OutputFormat")
        Me.txtRecordCount.Style = "color: Red; text-align: right"
        Me.txtRecordCount.Text = "RecordCount"
        Me.txtRecordCount.Top = 0.0!
        Me.txtRecordCount.Visible = False
        Me.txtRecordCount.Width = 0.375!
        '
        'txtEstimatedEnrollment
        '
        Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Height = 0.1875!
        Me.txtEstimatedEnrollment.Left = 6.562!
        Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
        Me.txtEstimatedEnrollment.OutputFormat = resources.GetString("txtEstimatedEnrollment.OutputFormat")
        Me.txtEstimatedEnrollment.Style = "text-align: right"
        Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtEstimatedEnrollment.Top = 0.0!
        Me.txtEstimatedEnrollment.Width = 0.8125!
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalClassMeetings, Me.txtGrandTotal, Me.Line8, Me.txtGrandTotalClassHours, Me.txtGrandTotalUtilization, Me.Line12, Me.Line14, Me.txtGrandTotalActualEnrollment, Me.linGrandTotalAttendance, Me.txtGrandTotalMaxCapacity, Me.Line4, Me.txtGrandTotalSeatFill, Me.Line5, Me.txtGrandTotalRecordCount, Me.txtGrandTotalEstimatedEnrollment, Me.Line7, Me.txtGrandAvgClassMeetings, Me.txtGrandAvg, Me.txtGrandAvgClassHours, Me.txtGrandAvgActualEnrollment, Me.txtGrandAvgMaxCapacity, Me.txtGrandAvgEstimatedEnrollment})
        Me.ReportFooter.Height = 0.625!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtGrandTotalClassMeetings
        '
        Me.txtGrandTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtGrandTotalClassMeetings.Height = 0.1875!
        Me.txtGrandTotalClassMeetings.Left = 3.875!
        Me.txtGrandTotalClassMeetings.Name = "txtGrandTotalClassMeetings"
        Me.txtGrandTotalClassMeetings.OutputFormat = resources.GetString("txtGrandTotalClassMeetings.OutputFormat")
        Me.txtGrandTotalClassMeetings.Style = "text-align: right"
        Me.txtGrandTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalClassMeetings.Text = "ClassMeetings"
        Me.txtGrandTotalClassMeetings.Top = 0.125!
        Me.txtGrandTotalClassMeetings.Width = 0.875!
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Height = 0.1875!
        Me.txtGrandTotal.Left = 0.006999969!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Style = "text-align: right"
        Me.txtGrandTotal.Text = "Total"
        Me.txtGrandTotal.Top = 0.125!
        Me.txtGrandTotal.Width = 3.805!
        '
        'Line8
        '
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 3.875!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.06944445!
        Me.Line8.Width = 0.875!
        Me.Line8.X1 = 3.875!
        Me.Line8.X2 = 4.75!
        Me.Line8.Y1 = 0.06944445!
        Me.Line8.Y2 = 0.06944445!
        '
        'txtGrandTotalClassHours
        '
        Me.txtGrandTotalClassHours.DataField = "ClassHours"
        Me.txtGrandTotalClassHours.Height = 0.1875!
        Me.txtGrandTotalClassHours.Left = 4.8125!
        Me.txtGrandTotalClassHours.Name = "txtGrandTotalClassHours"
        Me.txtGrandTotalClassHours.OutputFormat = resources.GetString("txtGrandTotalClassHours.OutputFormat")
        Me.txtGrandTotalClassHours.Style = "text-align: right"
        Me.txtGrandTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalClassHours.Text = "ClassHours"
        Me.txtGrandTotalClassHours.Top = 0.125!
        Me.txtGrandTotalClassHours.Width = 0.6875!
        '
        'txtGrandTotalUtilization
        '
        Me.txtGrandTotalUtilization.Height = 0.1875!
        Me.txtGrandTotalUtilization.Left = 5.562!
        Me.txtGrandTotalUtilization.Name = "txtGrandTotalUtilization"
        Me.txtGrandTotalUtilization.OutputFormat = resources.GetString("txtGrandTotalUtilization.OutputFormat")
        Me.txtGrandTotalUtilization.Style = "text-align: right"
        Me.txtGrandTotalUtilization.Text = "Utilization"
        Me.txtGrandTotalUtilization.Top = 0.312!
        Me.txtGrandTotalUtilization.Width = 0.9375!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 4.8125!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.06944445!
        Me.Line12.Width = 0.6875!
        Me.Line12.X1 = 4.8125!
        Me.Line12.X2 = 5.5!
        Me.Line12.Y1 = 0.06944445!
        Me.Line12.Y2 = 0.06944445!
        '
        'Line14
        '
        Me.Line14.Height = 0.0!
        Me.Line14.Left = 5.5625!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.06944445!
        Me.Line14.Width = 0.9375!
        Me.Line14.X1 = 5.5625!
        Me.Line14.X2 = 6.5!
        Me.Line14.Y1 = 0.06944445!
        Me.Line14.Y2 = 0.06944445!
        '
        'txtGrandTotalActualEnrollment
        '
        Me.txtGrandTotalActualEnrollment.DataField = "ActualEnrollment"
        Me.txtGrandTotalActualEnrollment.Height = 0.1875!
        Me.txtGrandTotalActualEnrollment.Left = 7.4375!
        Me.txtGrandTotalActualEnrollment.Name = "txtGrandTotalActualEnrollment"
        Me.txtGrandTotalActualEnrollment.OutputFormat = resources.GetString("txtGrandTotalActualEnrollment.OutputFormat")
        Me.txtGrandTotalActualEnrollment.Style = "text-align: right"
        Me.txtGrandTotalActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalActualEnrollment.Text = "ActualEnrollment"
        Me.txtGrandTotalActualEnrollment.Top = 0.125!
        Me.txtGrandTotalActualEnrollment.Width = 0.8125!
        '
        'linGrandTotalAttendance
        '
        Me.linGrandTotalAttendance.Height = 0.0!
        Me.linGrandTotalAttendance.Left = 7.4375!
        Me.linGrandTotalAttendance.LineWeight = 1.0!
        Me.linGrandTotalAttendance.Name = "linGrandTotalAttendance"
        Me.linGrandTotalAttendance.Top = 0.06944445!
        Me.linGrandTotalAttendance.Width = 0.8125!
        Me.linGrandTotalAttendance.X1 = 7.4375!
        Me.linGrandTotalAttendance.X2 = 8.25!
        Me.linGrandTotalAttendance.Y1 = 0.06944445!
        Me.linGrandTotalAttendance.Y2 = 0.06944445!
        '
        'txtGrandTotalMaxCapacity
        '
        Me.txtGrandTotalMaxCapacity.DataField = "MaxCapacity"
        Me.txtGrandTotalMaxCapacity.Height = 0.1875!
        Me.txtGrandTotalMaxCapacity.Left = 8.3125!
        Me.txtGrandTotalMaxCapacity.Name = "txtGrandTotalMaxCapacity"
        Me.txtGrandTotalMaxCapacity.OutputFormat = resources.GetString("txtGrandTotalMaxCapacity.OutputFormat")
        Me.txtGrandTotalMaxCapacity.Style = "text-align: right"
        Me.txtGrandTotalMaxCapacity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalMaxCapacity.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalMaxCapacity.Text = "MaxCapacity"
        Me.txtGrandTotalMaxCapacity.Top = 0.125!
        Me.txtGrandTotalMaxCapacity.Width = 0.75!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 8.3125!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.06944445!
        Me.Line4.Width = 0.75!
        Me.Line4.X1 = 8.3125!
        Me.Line4.X2 = 9.0625!
        Me.Line4.Y1 = 0.06944445!
        Me.Line4.Y2 = 0.06944445!
        '
        'txtGrandTotalSeatFill
        '
        Me.txtGrandTotalSeatFill.Height = 0.1875!
        Me.txtGrandTotalSeatFill.Left = 9.125!
        Me.txtGrandTotalSeatFill.Name = "txtGrandTotalSeatFill"
        Me.txtGrandTotalSeatFill.OutputFormat = resources.GetString("txtGrandTotalSeatFill.OutputFormat")
        Me.txtGrandTotalSeatFill.Style = "text-align: right"
        Me.txtGrandTotalSeatFill.Text = "SeatFill"
        Me.txtGrandTotalSeatFill.Top = 0.312!
        Me.txtGrandTotalSeatFill.Width = 0.8125!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 9.125!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.06944445!
        Me.Line5.Width = 0.8125!
        Me.Line5.X1 = 9.125!
        Me.Line5.X2 = 9.9375!
        Me.Line5.Y1 = 0.06944445!
        Me.Line5.Y2 = 0.06944445!
        '
        'txtGrandTotalRecordCount
        '
        Me.txtGrandTotalRecordCount.DataField = "RecordCount"
        Me.txtGrandTotalRecordCount.Height = 0.1875!
        Me.txtGrandTotalRecordCount.Left = 0.0!
        Me.txtGrandTotalRecordCount.Name = "txtGrandTotalRecordCount"
        Me.txtGrandTotalRecordCount.OutputFormat = resources.GetString("txtGrandTotalRecordCount.OutputFormat")
        Me.txtGrandTotalRecordCount.Style = "color: Red; text-align: right"
        Me.txtGrandTotalRecordCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalRecordCount.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalRecordCount.Text = "RecordCount"
        Me.txtGrandTotalRecordCount.Top = 0.0!
        Me.txtGrandTotalRecordCount.Visible = False
        Me.txtGrandTotalRecordCount.Width = 0.375!
        '
        'txtGrandTotalEstimatedEnrollment
        '
        Me.txtGrandTotalEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtGrandTotalEstimatedEnrollment.Height = 0.1875!
        Me.txtGrandTotalEstimatedEnrollment.Left = 6.562!
        Me.txtGrandTotalEstimatedEnrollment.Name = "txtGrandTotalEstimatedEnrollment"
        Me.txtGrandTotalEstimatedEnrollment.OutputFormat = resources.GetString("txtGrandTotalEstimatedEnrollment.OutputFormat")
        Me.txtGrandTotalEstimatedEnrollment.Style = "text-align: right"
        Me.txtGrandTotalEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtGrandTotalEstimatedEnrollment.Top = 0.125!
        Me.txtGrandTotalEstimatedEnrollment.Width = 0.8125!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 6.562!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.06944445!
        Me.Line7.Width = 0.8125!
        Me.Line7.X1 = 6.562!
        Me.Line7.X2 = 7.3745!
        Me.Line7.Y1 = 0.06944445!
        Me.Line7.Y2 = 0.06944445!
        '
        'txtGrandAvgClassMeetings
        '
        Me.txtGrandAvgClassMeetings.DataField = "ClassMeetings"
        Me.txtGrandAvgClassMeetings.Height = 0.1875!
        Me.txtGrandAvgClassMeetings.Left = 3.875!
        Me.txtGrandAvgClassMeetings.Name = "txtGrandAvgClassMeetings"
        Me.txtGrandAvgClassMeetings.OutputFormat = resources.GetString("txtGrandAvgClassMeetings.OutputFormat")
        Me.txtGrandAvgClassMeetings.Style = "text-align: right"
        Me.txtGrandAvgClassMeetings.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtGrandAvgClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandAvgClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandAvgClassMeetings.Text = "ClassMeetings"
        Me.txtGrandAvgClassMeetings.Top = 0.312!
        Me.txtGrandAvgClassMeetings.Width = 0.875!
        '
        'txtGrandAvg
        '
        Me.txtGrandAvg.Height = 0.1875!
        Me.txtGrandAvg.Left = 0.006999969!
        Me.txtGrandAvg.Name = "txtGrandAvg"
        Me.txtGrandAvg.Style = "text-align: right"
        Me.txtGrandAvg.Text = "Average"
        Me.txtGrandAvg.Top = 0.312!
        Me.txtGrandAvg.Width = 3.805!
        '
        'txtGrandAvgClassHours
        '
        Me.txtGrandAvgClassHours.DataField = "ClassHours"
        Me.txtGrandAvgClassHours.Height = 0.1875!
        Me.txtGrandAvgClassHours.Left = 4.8125!
        Me.txtGrandAvgClassHours.Name = "txtGrandAvgClassHours"
        Me.txtGrandAvgClassHours.OutputFormat = resources.GetString("txtGrandAvgClassHours.OutputFormat")
        Me.txtGrandAvgClassHours.Style = "text-align: right"
        Me.txtGrandAvgClassHours.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtGrandAvgClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandAvgClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandAvgClassHours.Text = "ClassHours"
        Me.txtGrandAvgClassHours.Top = 0.312!
        Me.txtGrandAvgClassHours.Width = 0.6875!
        '
        'txtGrandAvgActualEnrollment
        '
        Me.txtGrandAvgActualEnrollment.DataField = "ActualEnrollment"
        Me.txtGrandAvgActualEnrollment.Height = 0.1875!
        Me.txtGrandAvgActualEnrollment.Left = 7.4375!
        Me.txtGrandAvgActualEnrollment.Name = "txtGrandAvgActualEnrollment"
        Me.txtGrandAvgActualEnrollment.OutputFormat = resources.GetString("txtGrandAvgActualEnrollment.OutputFormat")
        Me.txtGrandAvgActualEnrollment.Style = "text-align: right"
        Me.txtGrandAvgActualEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtGrandAvgActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandAvgActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandAvgActualEnrollment.Text = "ActualEnrollment"
        Me.txtGrandAvgActualEnrollment.Top = 0.312!
        Me.txtGrandAvgActualEnrollment.Width = 0.8125!
        '
        'txtGrandAvgMaxCapacity
        '
        Me.txtGrandAvgMaxCapacity.DataField = "MaxCapacity"
        Me.txtGrandAvgMaxCapacity.Height = 0.1875!
        Me.txtGrandAvgMaxCapacity.Left = 8.3125!
        Me.txtGrandAvgMaxCapacity.Name = "txtGrandAvgMaxCapacity"
        Me.txtGrandAvgMaxCapacity.OutputFormat = resources.GetString("txtGrandAvgMaxCapacity.OutputFormat")
        Me.txtGrandAvgMaxCapacity.Style = "text-align: right"
        Me.txtGrandAvgMaxCapacity.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtGrandAvgMaxCapacity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandAvgMaxCapacity.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandAvgMaxCapacity.Text = "MaxCapacity"
        Me.txtGrandAvgMaxCapacity.Top = 0.312!
        Me.txtGrandAvgMaxCapacity.Width = 0.75!
        '
        'txtGrandAvgEstimatedEnrollment
        '
        Me.txtGrandAvgEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtGrandAvgEstimatedEnrollment.Height = 0.1875!
        Me.txtGrandAvgEstimatedEnrollment.Left = 6.561999!
        Me.txtGrandAvgEstimatedEnrollment.Name = "txtGrandAvgEstimatedEnrollment"
        Me.txtGrandAvgEstimatedEnrollment.OutputFormat = resources.GetString("txtGrandAvgEstimatedEnrollment.OutputFormat")
        Me.txtGrandAvgEstimatedEnrollment.Style = "text-align: right"
        Me.txtGrandAvgEstimatedEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtGrandAvgEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandAvgEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandAvgEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtGrandAvgEstimatedEnrollment.Top = 0.312!
        Me.txtGrandAvgEstimatedEnrollment.Width = 0.8125!
        '
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingDescription})
        Me.ghBuilding.DataField = "BuildingDescription"
        Me.ghBuilding.Height = 0.2076389!
        Me.ghBuilding.KeepTogether = True
        Me.ghBuilding.Name = "ghBuilding"
        '
        'txtBuildingDescription
        '
        Me.txtBuildingDescription.DataField = "BuildingDescription"
        Me.txtBuildingDescription.Height = 0.1875!
        Me.txtBuildingDescription.Left = 0.0!
        Me.txtBuildingDescription.Name = "txtBuildingDescription"
        Me.txtBuildingDescription.Text = "BuildingDescription"
        Me.txtBuildingDescription.Top = 0.0!
        Me.txtBuildingDescription.Width = 1.75!
        '
        'gfBuilding
        '
        Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalClassMeetings, Me.txtTotal, Me.Line18, Me.txtTotalClassHours, Me.txtTotalUtilization, Me.Line20, Me.Line21, Me.txtTotalActualEnrollment, Me.linTotalAttendance, Me.txtTotalMaxCapacity, Me.Line1, Me.txtTotalSeatFill, Me.Line2, Me.txtTotalRecordCount, Me.txtTotalEstimatedEnrollment, Me.Line6, Me.txtAvgClassMeetings, Me.txtAverage, Me.txtAvgClassHours, Me.txtAvgActualEnrollment, Me.txtAvgMaxCapacity, Me.txtAvgEstimatedEnrollment})
        Me.gfBuilding.Height = 0.6666666!
        Me.gfBuilding.KeepTogether = True
        Me.gfBuilding.Name = "gfBuilding"
        '
        'txtTotalClassMeetings
        '
        Me.txtTotalClassMeetings.DataField = "ClassMeetings"
        Me.txtTotalClassMeetings.Height = 0.1875!
        Me.txtTotalClassMeetings.Left = 3.875!
        Me.txtTotalClassMeetings.Name = "txtTotalClassMeetings"
        Me.txtTotalClassMeetings.OutputFormat = resources.GetString("txtTotalClassMeetings.OutputFormat")
        Me.txtTotalClassMeetings.Style = "text-align: right"
        Me.txtTotalClassMeetings.SummaryGroup = "ghBuilding"
        Me.txtTotalClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassMeetings.Text = "ClassMeetings"
        Me.txtTotalClassMeetings.Top = 0.125!
        Me.txtTotalClassMeetings.Width = 0.875!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 0.006999969!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.125!
        Me.txtTotal.Width = 3.805!
        '
        'Line18
        '
        Me.Line18.Height = 0.0!
        Me.Line18.Left = 3.875!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.06944445!
        Me.Line18.Width = 0.875!
        Me.Line18.X1 = 3.875!
        Me.Line18.X2 = 4.75!
        Me.Line18.Y1 = 0.06944445!
        Me.Line18.Y2 = 0.06944445!
        '
        'txtTotalClassHours
        '
        Me.txtTotalClassHours.DataField = "ClassHours"
        Me.txtTotalClassHours.Height = 0.1875!
        Me.txtTotalClassHours.Left = 4.8125!
        Me.txtTotalClassHours.Name = "txtTotalClassHours"
        Me.txtTotalClassHours.OutputFormat = resources.GetString("txtTotalClassHours.OutputFormat")
        Me.txtTotalClassHours.Style = "text-align: right"
        Me.txtTotalClassHours.SummaryGroup = "ghBuilding"
        Me.txtTotalClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalClassHours.Text = "ClassHours"
        Me.txtTotalClassHours.Top = 0.125!
        Me.txtTotalClassHours.Width = 0.6875!
        '
        'txtTotalUtilization
        '
        Me.txtTotalUtilization.Height = 0.1875!
        Me.txtTotalUtilization.Left = 5.562!
        Me.txtTotalUtilization.Name = "txtTotalUtilization"
        Me.txtTotalUtilization.OutputFormat = resources.GetString("txtTotalUtilization.OutputFormat")
        Me.txtTotalUtilization.Style = "text-align: right"
        Me.txtTotalUtilization.Text = "Utilization"
        Me.txtTotalUtilization.Top = 0.312!
        Me.txtTotalUtilization.Width = 0.9375!
        '
        'Line20
        '
        Me.Line20.Height = 0.0!
        Me.Line20.Left = 4.8125!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.06944445!
        Me.Line20.Width = 0.6875!
        Me.Line20.X1 = 4.8125!
        Me.Line20.X2 = 5.5!
        Me.Line20.Y1 = 0.06944445!
        Me.Line20.Y2 = 0.06944445!
        '
        'Line21
        '
        Me.Line21.Height = 0.0!
        Me.Line21.Left = 5.5625!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.06944445!
        Me.Line21.Width = 0.9375!
        Me.Line21.X1 = 5.5625!
        Me.Line21.X2 = 6.5!
        Me.Line21.Y1 = 0.06944445!
        Me.Line21.Y2 = 0.06944445!
        '
        'txtTotalActualEnrollment
        '
        Me.txtTotalActualEnrollment.DataField = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Height = 0.1875!
        Me.txtTotalActualEnrollment.Left = 7.4375!
        Me.txtTotalActualEnrollment.Name = "txtTotalActualEnrollment"
        Me.txtTotalActualEnrollment.OutputFormat = resources.GetString("txtTotalActualEnrollment.OutputFormat")
        Me.txtTotalActualEnrollment.Style = "text-align: right"
        Me.txtTotalActualEnrollment.SummaryGroup = "ghBuilding"
        Me.txtTotalActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalActualEnrollment.Text = "ActualEnrollment"
        Me.txtTotalActualEnrollment.Top = 0.125!
        Me.txtTotalActualEnrollment.Width = 0.8125!
        '
        'linTotalAttendance
        '
        Me.linTotalAttendance.Height = 0.0!
        Me.linTotalAttendance.Left = 7.4375!
        Me.linTotalAttendance.LineWeight = 1.0!
        Me.linTotalAttendance.Name = "linTotalAttendance"
        Me.linTotalAttendance.Top = 0.06944445!
        Me.linTotalAttendance.Width = 0.8125!
        Me.linTotalAttendance.X1 = 7.4375!
        Me.linTotalAttendance.X2 = 8.25!
        Me.linTotalAttendance.Y1 = 0.06944445!
        Me.linTotalAttendance.Y2 = 0.06944445!
        '
        'txtTotalMaxCapacity
        '
        Me.txtTotalMaxCapacity.DataField = "MaxCapacity"
        Me.txtTotalMaxCapacity.Height = 0.1875!
        Me.txtTotalMaxCapacity.Left = 8.3125!
        Me.txtTotalMaxCapacity.Name = "txtTotalMaxCapacity"
        Me.txtTotalMaxCapacity.OutputFormat = resources.GetString("txtTotalMaxCapacity.OutputFormat")
        Me.txtTotalMaxCapacity.Style = "text-align: right"
        Me.txtTotalMaxCapacity.SummaryGroup = "ghBuilding"
        Me.txtTotalMaxCapacity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalMaxCapacity.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalMaxCapacity.Text = "MaxCapacity"
        Me.txtTotalMaxCapacity.Top = 0.125!
        Me.txtTotalMaxCapacity.Width = 0.75!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 8.3125!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.06944445!
        Me.Line1.Width = 0.75!
        Me.Line1.X1 = 8.3125!
        Me.Line1.X2 = 9.0625!
        Me.Line1.Y1 = 0.06944445!
        Me.Line1.Y2 = 0.06944445!
        '
        'txtTotalSeatFill
        '
        Me.txtTotalSeatFill.Height = 0.1875!
        Me.txtTotalSeatFill.Left = 9.125!
        Me.txtTotalSeatFill.Name = "txtTotalSeatFill"
        Me.txtTotalSeatFill.OutputFormat = resources.GetString("txtTotalSeatFill.OutputFormat")
        Me.txtTotalSeatFill.Style = "text-align: right"
        Me.txtTotalSeatFill.Text = "SeatFill"
        Me.txtTotalSeatFill.Top = 0.312!
        Me.txtTotalSeatFill.Width = 0.8125!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 9.125!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.06944445!
        Me.Line2.Width = 0.8125!
        Me.Line2.X1 = 9.125!
        Me.Line2.X2 = 9.9375!
        Me.Line2.Y1 = 0.06944445!
        Me.Line2.Y2 = 0.06944445!
        '
        'txtTotalRecordCount
        '
        Me.txtTotalRecordCount.DataField = "RecordCount"
        Me.txtTotalRecordCount.Height = 0.1875!
        Me.txtTotalRecordCount.Left = 0.0!
        Me.txtTotalRecordCount.Name = "txtTotalRecordCount"
        Me.txtTotalRecordCount.OutputFormat = resources.GetString("txtTotalRecordCount.OutputFormat")
        Me.txtTotalRecordCount.Style = "color: Red; text-align: right"
        Me.txtTotalRecordCount.SummaryGroup = "ghBuilding"
        Me.txtTotalRecordCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalRecordCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalRecordCount.Text = "RecordCount"
        Me.txtTotalRecordCount.Top = 0.0!
        Me.txtTotalRecordCount.Visible = False
        Me.txtTotalRecordCount.Width = 0.375!
        '
        'txtTotalEstimatedEnrollment
        '
        Me.txtTotalEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Height = 0.1875!
        Me.txtTotalEstimatedEnrollment.Left = 6.562!
        Me.txtTotalEstimatedEnrollment.Name = "txtTotalEstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.OutputFormat = resources.GetString("txtTotalEstimatedEnrollment.OutputFormat")
        Me.txtTotalEstimatedEnrollment.Style = "text-align: right"
        Me.txtTotalEstimatedEnrollment.SummaryGroup = "ghBuilding"
        Me.txtTotalEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtTotalEstimatedEnrollment.Top = 0.125!
        Me.txtTotalEstimatedEnrollment.Width = 0.8125!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 6.562!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.06944445!
        Me.Line6.Width = 0.8125!
        Me.Line6.X1 = 6.562!
        Me.Line6.X2 = 7.3745!
        Me.Line6.Y1 = 0.06944445!
        Me.Line6.Y2 = 0.06944445!
        '
        'txtAvgClassMeetings
        '
        Me.txtAvgClassMeetings.DataField = "ClassMeetings"
        Me.txtAvgClassMeetings.Height = 0.1875!
        Me.txtAvgClassMeetings.Left = 3.875!
        Me.txtAvgClassMeetings.Name = "txtAvgClassMeetings"
        Me.txtAvgClassMeetings.OutputFormat = resources.GetString("txtAvgClassMeetings.OutputFormat")
        Me.txtAvgClassMeetings.Style = "text-align: right"
        Me.txtAvgClassMeetings.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtAvgClassMeetings.SummaryGroup = "ghBuilding"
        Me.txtAvgClassMeetings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtAvgClassMeetings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAvgClassMeetings.Text = "ClassMeetings"
        Me.txtAvgClassMeetings.Top = 0.312!
        Me.txtAvgClassMeetings.Width = 0.875!
        '
        'txtAverage
        '
        Me.txtAverage.Height = 0.1875!
        Me.txtAverage.Left = 0.006999969!
        Me.txtAverage.Name = "txtAverage"
        Me.txtAverage.Style = "text-align: right"
        Me.txtAverage.Text = "Average"
        Me.txtAverage.Top = 0.312!
        Me.txtAverage.Width = 3.805!
        '
        'txtAvgClassHours
        '
        Me.txtAvgClassHours.DataField = "ClassHours"
        Me.txtAvgClassHours.Height = 0.1875!
        Me.txtAvgClassHours.Left = 4.8125!
        Me.txtAvgClassHours.Name = "txtAvgClassHours"
        Me.txtAvgClassHours.OutputFormat = resources.GetString("txtAvgClassHours.OutputFormat")
        Me.txtAvgClassHours.Style = "text-align: right"
        Me.txtAvgClassHours.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtAvgClassHours.SummaryGroup = "ghBuilding"
        Me.txtAvgClassHours.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtAvgClassHours.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAvgClassHours.Text = "ClassHours"
        Me.txtAvgClassHours.Top = 0.312!
        Me.txtAvgClassHours.Width = 0.6875!
        '
        'txtAvgActualEnrollment
        '
        Me.txtAvgActualEnrollment.DataField = "ActualEnrollment"
        Me.txtAvgActualEnrollment.Height = 0.1875!
        Me.txtAvgActualEnrollment.Left = 7.4375!
        Me.txtAvgActualEnrollment.Name = "txtAvgActualEnrollment"
        Me.txtAvgActualEnrollment.OutputFormat = resources.GetString("txtAvgActualEnrollment.OutputFormat")
        Me.txtAvgActualEnrollment.Style = "text-align: right"
        Me.txtAvgActualEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtAvgActualEnrollment.SummaryGroup = "ghBuilding"
        Me.txtAvgActualEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtAvgActualEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAvgActualEnrollment.Text = "ActualEnrollment"
        Me.txtAvgActualEnrollment.Top = 0.312!
        Me.txtAvgActualEnrollment.Width = 0.8125!
        '
        'txtAvgMaxCapacity
        '
        Me.txtAvgMaxCapacity.DataField = "MaxCapacity"
        Me.txtAvgMaxCapacity.Height = 0.1875!
        Me.txtAvgMaxCapacity.Left = 8.3125!
        Me.txtAvgMaxCapacity.Name = "txtAvgMaxCapacity"
        Me.txtAvgMaxCapacity.OutputFormat = resources.GetString("txtAvgMaxCapacity.OutputFormat")
        Me.txtAvgMaxCapacity.Style = "text-align: right"
        Me.txtAvgMaxCapacity.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtAvgMaxCapacity.SummaryGroup = "ghBuilding"
        Me.txtAvgMaxCapacity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtAvgMaxCapacity.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAvgMaxCapacity.Text = "MaxCapacity"
        Me.txtAvgMaxCapacity.Top = 0.312!
        Me.txtAvgMaxCapacity.Width = 0.75!
        '
        'txtAvgEstimatedEnrollment
        '
        Me.txtAvgEstimatedEnrollment.DataField = "EstimatedEnrollment"
        Me.txtAvgEstimatedEnrollment.Height = 0.1875!
        Me.txtAvgEstimatedEnrollment.Left = 6.561999!
        Me.txtAvgEstimatedEnrollment.Name = "txtAvgEstimatedEnrollment"
        Me.txtAvgEstimatedEnrollment.OutputFormat = resources.GetString("txtAvgEstimatedEnrollment.OutputFormat")
        Me.txtAvgEstimatedEnrollment.Style = "text-align: right"
        Me.txtAvgEstimatedEnrollment.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
        Me.txtAvgEstimatedEnrollment.SummaryGroup = "ghBuilding"
        Me.txtAvgEstimatedEnrollment.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtAvgEstimatedEnrollment.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAvgEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.txtAvgEstimatedEnrollment.Top = 0.312!
        Me.txtAvgEstimatedEnrollment.Width = 0.8125!
        '
        'rptRoomStatistics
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
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecordCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalRecordCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvgClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvgClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvgActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvgMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandAvgEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalRecordCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgClassMeetings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgClassHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvgEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBuilding As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEnrollment As DataDynamics.ActiveReports.Label
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAttendance As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents txtClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUtilization As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalUtilization As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linGrandTotalAttendance As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalClassMeetings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalClassHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalUtilization As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalActualEnrollment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linTotalAttendance As DataDynamics.ActiveReports.Line
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtMaxCapacity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalMaxCapacity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalMaxCapacity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalSeatFill As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtRecordCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalRecordCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalRecordCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandTotalEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents txtTotalEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents txtGrandAvgClassMeetings As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandAvg As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandAvgClassHours As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandAvgActualEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandAvgMaxCapacity As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandAvgEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAvgClassMeetings As DataDynamics.ActiveReports.TextBox
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents txtAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAvgClassHours As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAvgActualEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAvgMaxCapacity As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAvgEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
End Class
