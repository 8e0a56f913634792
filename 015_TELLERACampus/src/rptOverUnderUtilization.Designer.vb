<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptOverUnderUtilization
  Inherits DataDynamics.ActiveReports.ActiveReport

  'ActiveReport overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (Me.Components Is Nothing) Then
        Me.Components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)

  End Sub

  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

  'NOTE: The following procedure is required by the ActiveReports Designer
  'It may be modified using the ActiveReports Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptOverUnderUtilization))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
    Me.lblCompanyName = New DataDynamics.ActiveReports.Label
    Me.lblReportName = New DataDynamics.ActiveReports.Label
    Me.lblEvent = New DataDynamics.ActiveReports.Label
    Me.lblLocation = New DataDynamics.ActiveReports.Label
    Me.lblCourse = New DataDynamics.ActiveReports.Label
    Me.Label9 = New DataDynamics.ActiveReports.Label
    Me.Label2 = New DataDynamics.ActiveReports.Label
    Me.Label3 = New DataDynamics.ActiveReports.Label
    Me.Label5 = New DataDynamics.ActiveReports.Label
    Me.lblMaxCapacity = New DataDynamics.ActiveReports.Label
    Me.Label1 = New DataDynamics.ActiveReports.Label
    Me.Label4 = New DataDynamics.ActiveReports.Label
    Me.Line5 = New DataDynamics.ActiveReports.Line
    Me.lblTerm = New DataDynamics.ActiveReports.Label
    Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
    Me.Detail = New DataDynamics.ActiveReports.Detail
    Me.txtDays = New DataDynamics.ActiveReports.TextBox
    Me.txtLocation = New DataDynamics.ActiveReports.TextBox
    Me.txtStartTime = New DataDynamics.ActiveReports.TextBox
    Me.txtSeatFillPercentage = New DataDynamics.ActiveReports.TextBox
    Me.txtCourse = New DataDynamics.ActiveReports.TextBox
    Me.txtCapacityNeeded = New DataDynamics.ActiveReports.TextBox
    Me.txtActualEnrollment = New DataDynamics.ActiveReports.TextBox
    Me.txtMaxCapacity = New DataDynamics.ActiveReports.TextBox
    Me.txtEstimatedEnrollment = New DataDynamics.ActiveReports.TextBox
    Me.txtMinCapacity = New DataDynamics.ActiveReports.TextBox
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
    Me.Line3 = New DataDynamics.ActiveReports.Line
    Me.lblTELLERA = New DataDynamics.ActiveReports.Label
    Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
    Me.lblPages = New DataDynamics.ActiveReports.Label
    Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
    Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
    Me.Line1 = New DataDynamics.ActiveReports.Line
    Me.Label6 = New DataDynamics.ActiveReports.Label
    Me.txtSeatFill = New DataDynamics.ActiveReports.TextBox
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtSeatFillPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtCapacityNeeded, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtMaxCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtMinCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportName, Me.lblEvent, Me.lblLocation, Me.lblCourse, Me.Label9, Me.Label2, Me.Label3, Me.Label5, Me.lblMaxCapacity, Me.Label1, Me.Label4, Me.lblTerm, Me.txtReportComment, Me.Label6, Me.Line5})
    Me.PageHeader.Height = 1.302083!
    Me.PageHeader.Name = "PageHeader"
    '
    'lblCompanyName
    '
    Me.lblCompanyName.Height = 0.25!
    Me.lblCompanyName.HyperLink = Nothing
    Me.lblCompanyName.Left = 0.0!
    Me.lblCompanyName.Name = "lblCompanyName"
    Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
    Me.lblCompanyName.Text = "Company Name"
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
    Me.lblReportName.Text = "Over/Under Utilization Report"
    Me.lblReportName.Top = 0.05!
    Me.lblReportName.Width = 5.875!
    '
    'lblEvent
    '
    Me.lblEvent.Height = 0.1875!
    Me.lblEvent.HyperLink = Nothing
    Me.lblEvent.Left = 1.4375!
    Me.lblEvent.Name = "lblEvent"
    Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
    Me.lblEvent.Text = "Days"
    Me.lblEvent.Top = 1.041!
    Me.lblEvent.Width = 0.625!
    '
    'lblLocation
    '
    Me.lblLocation.Height = 0.1875!
    Me.lblLocation.HyperLink = Nothing
    Me.lblLocation.Left = 2.875!
    Me.lblLocation.Name = "lblLocation"
    Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
    Me.lblLocation.Text = "Location"
    Me.lblLocation.Top = 1.041!
    Me.lblLocation.Width = 1.948!
    '
    'lblCourse
    '
    Me.lblCourse.Height = 0.1875!
    Me.lblCourse.HyperLink = Nothing
    Me.lblCourse.Left = 0.0!
    Me.lblCourse.Name = "lblCourse"
    Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
    Me.lblCourse.Text = "Course"
    Me.lblCourse.Top = 1.041!
    Me.lblCourse.Width = 1.375!
    '
    'Label9
    '
    Me.Label9.Height = 0.1875!
    Me.Label9.HyperLink = Nothing
    Me.Label9.Left = 6.9485!
    Me.Label9.Name = "Label9"
    Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label9.Text = "Adjusted"
    Me.Label9.Top = 1.041!
    Me.Label9.Width = 0.75!
    '
    'Label2
    '
    Me.Label2.Height = 0.1875!
    Me.Label2.HyperLink = Nothing
    Me.Label2.Left = 2.125!
    Me.Label2.Name = "Label2"
    Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label2.Text = "Start Time"
    Me.Label2.Top = 1.041!
    Me.Label2.Width = 0.6875!
    '
    'Label3
    '
    Me.Label3.Height = 0.2915!
    Me.Label3.HyperLink = Nothing
    Me.Label3.Left = 6.261!
    Me.Label3.Name = "Label3"
    Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label3.Text = "Target Seat Fill %"
    Me.Label3.Top = 0.937!
    Me.Label3.Width = 0.625!
    '
    'Label5
    '
    Me.Label5.Height = 0.1875!
    Me.Label5.HyperLink = Nothing
    Me.Label5.Left = 5.5735!
    Me.Label5.Name = "Label5"
    Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label5.Text = "Act Enroll"
    Me.Label5.Top = 1.041!
    Me.Label5.Width = 0.625!
    '
    'lblMaxCapacity
    '
    Me.lblMaxCapacity.Height = 0.1875!
    Me.lblMaxCapacity.HyperLink = Nothing
    Me.lblMaxCapacity.Left = 8.5735!
    Me.lblMaxCapacity.Name = "lblMaxCapacity"
    Me.lblMaxCapacity.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.lblMaxCapacity.Text = "Max Capacity"
    Me.lblMaxCapacity.Top = 1.041!
    Me.lblMaxCapacity.Width = 0.75!
    '
    'Label1
    '
    Me.Label1.Height = 0.1875!
    Me.Label1.HyperLink = Nothing
    Me.Label1.Left = 4.886!
    Me.Label1.Name = "Label1"
    Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label1.Text = "Est Enroll"
    Me.Label1.Top = 1.041!
    Me.Label1.Width = 0.625!
    '
    'Label4
    '
    Me.Label4.Height = 0.1875!
    Me.Label4.HyperLink = Nothing
    Me.Label4.Left = 7.761!
    Me.Label4.Name = "Label4"
    Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label4.Text = "Min Capacity"
    Me.Label4.Top = 1.041!
    Me.Label4.Width = 0.75!
    '
    'Line5
    '
    Me.Line5.Height = 0.0!
    Me.Line5.Left = 0.0!
    Me.Line5.LineWeight = 1.0!
    Me.Line5.Name = "Line5"
    Me.Line5.Top = 1.2285!
    Me.Line5.Width = 10.0!
    Me.Line5.X1 = 0.0!
    Me.Line5.X2 = 10.0!
    Me.Line5.Y1 = 1.2285!
    Me.Line5.Y2 = 1.2285!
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
    Me.Detail.ColumnSpacing = 0.0!
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDays, Me.txtLocation, Me.txtStartTime, Me.txtSeatFillPercentage, Me.txtCourse, Me.txtCapacityNeeded, Me.txtActualEnrollment, Me.txtMaxCapacity, Me.txtEstimatedEnrollment, Me.txtMinCapacity, Me.txtSeatFill})
    Me.Detail.Height = 0.2083333!
    Me.Detail.KeepTogether = True
    Me.Detail.Name = "Detail"
    '
    'txtDays
    '
    Me.txtDays.DataField = "Days"
    Me.txtDays.Height = 0.1875!
    Me.txtDays.Left = 1.4375!
    Me.txtDays.Name = "txtDays"
    Me.txtDays.Style = "font-size: 8pt"
    Me.txtDays.Text = "Days"
    Me.txtDays.Top = 0.0!
    Me.txtDays.Width = 0.625!
    '
    'txtLocation
    '
    Me.txtLocation.DataField = "Room"
    Me.txtLocation.Height = 0.1875!
    Me.txtLocation.Left = 2.875!
    Me.txtLocation.Name = "txtLocation"
    Me.txtLocation.Style = "font-size: 8pt"
    Me.txtLocation.Text = "Room"
    Me.txtLocation.Top = 0.0!
    Me.txtLocation.Width = 1.896!
    '
    'txtStartTime
    '
    Me.txtStartTime.DataField = "StartTime"
    Me.txtStartTime.Height = 0.1875!
    Me.txtStartTime.Left = 2.125!
    Me.txtStartTime.Name = "txtStartTime"
    Me.txtStartTime.Style = "font-size: 8pt; text-align: right"
    Me.txtStartTime.Text = "StartTime"
    Me.txtStartTime.Top = 0.0!
    Me.txtStartTime.Width = 0.6875!
    '
    'txtSeatFillPercentage
    '
    Me.txtSeatFillPercentage.DataField = "SeatFillPercentage"
    Me.txtSeatFillPercentage.Height = 0.1875!
    Me.txtSeatFillPercentage.Left = 6.261!
    Me.txtSeatFillPercentage.Name = "txtSeatFillPercentage"
    Me.txtSeatFillPercentage.Style = "font-size: 8pt; text-align: right"
    Me.txtSeatFillPercentage.Text = "SeatFillPercentage"
    Me.txtSeatFillPercentage.Top = 0.0!
    Me.txtSeatFillPercentage.Width = 0.625!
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
    Me.txtCourse.Width = 1.375!
    '
    'txtCapacityNeeded
    '
    Me.txtCapacityNeeded.CanGrow = False
    Me.txtCapacityNeeded.CanShrink = True
    Me.txtCapacityNeeded.DataField = "CapacityNeeded"
    Me.txtCapacityNeeded.Height = 0.1875!
    Me.txtCapacityNeeded.Left = 6.9485!
    Me.txtCapacityNeeded.Name = "txtCapacityNeeded"
    Me.txtCapacityNeeded.Style = "font-size: 8pt; text-align: right"
    Me.txtCapacityNeeded.Text = "CapacityNeeded"
    Me.txtCapacityNeeded.Top = 0.0!
    Me.txtCapacityNeeded.Width = 0.75!
    '
    'txtActualEnrollment
    '
    Me.txtActualEnrollment.CanGrow = False
    Me.txtActualEnrollment.CanShrink = True
    Me.txtActualEnrollment.DataField = "ActualEnrollment"
    Me.txtActualEnrollment.Height = 0.1875!
    Me.txtActualEnrollment.Left = 5.5735!
    Me.txtActualEnrollment.Name = "txtActualEnrollment"
    Me.txtActualEnrollment.Style = "font-size: 8pt; text-align: right"
    Me.txtActualEnrollment.Text = "ActualEnrollment"
    Me.txtActualEnrollment.Top = 0.0!
    Me.txtActualEnrollment.Width = 0.625!
    '
    'txtMaxCapacity
    '
    Me.txtMaxCapacity.CanGrow = False
    Me.txtMaxCapacity.CanShrink = True
    Me.txtMaxCapacity.DataField = "MaxCapacity"
    Me.txtMaxCapacity.Height = 0.1875!
    Me.txtMaxCapacity.Left = 8.5735!
    Me.txtMaxCapacity.Name = "txtMaxCapacity"
    Me.txtMaxCapacity.Style = "font-size: 8pt; text-align: right"
    Me.txtMaxCapacity.Text = "MaxCapacity"
    Me.txtMaxCapacity.Top = 0.0!
    Me.txtMaxCapacity.Width = 0.75!
    '
    'txtEstimatedEnrollment
    '
    Me.txtEstimatedEnrollment.CanGrow = False
    Me.txtEstimatedEnrollment.CanShrink = True
    Me.txtEstimatedEnrollment.DataField = "EstimatedEnrollment"
    Me.txtEstimatedEnrollment.Height = 0.1875!
    Me.txtEstimatedEnrollment.Left = 4.886!
    Me.txtEstimatedEnrollment.Name = "txtEstimatedEnrollment"
    Me.txtEstimatedEnrollment.Style = "font-size: 8pt; text-align: right"
    Me.txtEstimatedEnrollment.Text = "EstimatedEnrollment"
    Me.txtEstimatedEnrollment.Top = 0.0!
    Me.txtEstimatedEnrollment.Width = 0.625!
    '
    'txtMinCapacity
    '
    Me.txtMinCapacity.CanGrow = False
    Me.txtMinCapacity.CanShrink = True
    Me.txtMinCapacity.DataField = "MinCapacity"
    Me.txtMinCapacity.Height = 0.1875!
    Me.txtMinCapacity.Left = 7.761!
    Me.txtMinCapacity.Name = "txtMinCapacity"
    Me.txtMinCapacity.Style = "font-size: 8pt; text-align: right"
    Me.txtMinCapacity.Text = "MinCapacity"
    Me.txtMinCapacity.Top = 0.0!
    Me.txtMinCapacity.Width = 0.75!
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
    'Label6
    '
    Me.Label6.Height = 0.1874999!
    Me.Label6.HyperLink = Nothing
    Me.Label6.Left = 9.375!
    Me.Label6.Name = "Label6"
    Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
    Me.Label6.Text = "Seat Fill %"
    Me.Label6.Top = 1.041!
    Me.Label6.Width = 0.625!
    '
    'txtSeatFill
    '
    Me.txtSeatFill.Height = 0.1875!
    Me.txtSeatFill.Left = 9.375!
    Me.txtSeatFill.Name = "txtSeatFill"
    Me.txtSeatFill.Style = "font-size: 8pt; text-align: right"
    Me.txtSeatFill.Text = "SeatFill"
    Me.txtSeatFill.Top = 0.0!
    Me.txtSeatFill.Width = 0.625!
    '
    'rptOverUnderUtilization
    '
    Me.MasterReport = False
    Me.PageSettings.Margins.Bottom = 0.2!
    Me.PageSettings.Margins.Left = 0.5!
    Me.PageSettings.Margins.Right = 0.4!
    Me.PageSettings.Margins.Top = 0.2!
    Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 10.007!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.PageFooter)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-s" & _
            "ize: 10pt; color: Black", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
            "c", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblTerm, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtStartTime, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtSeatFillPercentage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtCourse, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtCapacityNeeded, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtActualEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtMaxCapacity, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtEstimatedEnrollment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtMinCapacity, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtSeatFill, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
  Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
  Friend WithEvents lblCourse As DataDynamics.ActiveReports.Label
  Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
  Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtDays As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtStartTime As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtSeatFillPercentage As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtCourse As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtCapacityNeeded As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
  Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
  Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtActualEnrollment As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblMaxCapacity As DataDynamics.ActiveReports.Label
  Friend WithEvents txtMaxCapacity As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtEstimatedEnrollment As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtMinCapacity As DataDynamics.ActiveReports.TextBox
  Friend WithEvents lblTerm As DataDynamics.ActiveReports.Label
  Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label6 As DataDynamics.ActiveReports.Label
  Private WithEvents txtSeatFill As DataDynamics.ActiveReports.TextBox
End Class
