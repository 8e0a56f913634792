<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptServiceOrderManagement
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptServiceOrderManagement))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblParentType = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.lblBuildingRoom = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtReviewed = New DataDynamics.ActiveReports.TextBox
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtState = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeStart = New DataDynamics.ActiveReports.TextBox
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtService = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.txtTimeEnd = New DataDynamics.ActiveReports.TextBox
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.txtDateChanged = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtChangedBy = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBuildingRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReviewed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateChanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.lblGroup, Me.Label5, Me.lblParentType, Me.Label7, Me.Label9, Me.lblBuildingRoom, Me.Label4, Me.Line5, Me.Label3, Me.Label6})
        Me.PageHeader.Height = 0.8631945!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Corporation"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Service Order Management"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.8444445!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.Label2.Text = "Reviewed"
        Me.Label2.Top = 0.6312501!
        Me.Label2.Width = 0.5615555!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 2.442!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.631!
        Me.lblGroup.Width = 1.479!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.345!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold"
        Me.Label5.Text = "Category/Service"
        Me.Label5.Top = 0.6312501!
        Me.Label5.Width = 1.25!
        '
        'lblParentType
        '
        Me.lblParentType.Height = 0.1875!
        Me.lblParentType.HyperLink = Nothing
        Me.lblParentType.Left = 0.0625!
        Me.lblParentType.Name = "lblParentType"
        Me.lblParentType.Style = "font-size: 8pt; font-weight: bold"
        Me.lblParentType.Text = "State"
        Me.lblParentType.Top = 0.6312501!
        Me.lblParentType.Width = 0.75!
        '
        'Label7
        '
        Me.Label7.Height = 0.1815!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 6.652!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Time Start"
        Me.Label7.Top = 0.631!
        Me.Label7.Width = 0.6729174!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.469!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Date"
        Me.Label9.Top = 0.6312501!
        Me.Label9.Width = 0.9200001!
        '
        'lblBuildingRoom
        '
        Me.lblBuildingRoom.Height = 0.1875!
        Me.lblBuildingRoom.HyperLink = Nothing
        Me.lblBuildingRoom.Left = 3.981!
        Me.lblBuildingRoom.Name = "lblBuildingRoom"
        Me.lblBuildingRoom.Style = "font-size: 8pt; font-weight: bold"
        Me.lblBuildingRoom.Text = "Building/Room"
        Me.lblBuildingRoom.Top = 0.631!
        Me.lblBuildingRoom.Width = 1.3125!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.006944444!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.81875!
        Me.Line5.Width = 9.999995!
        Me.Line5.X1 = 0.006944444!
        Me.Line5.X2 = 10.00694!
        Me.Line5.Y1 = 0.81875!
        Me.Line5.Y2 = 0.81875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReviewed, Me.txtDate, Me.txtRoom, Me.txtCategory, Me.txtGroupName, Me.txtState, Me.txtTimeStart, Me.txtBuilding, Me.txtService, Me.txtTimeEnd, Me.txtDateChanged, Me.txtChangedBy})
        Me.Detail.Height = 0.3631946!
        Me.Detail.Name = "Detail"
        '
        'txtReviewed
        '
        Me.txtReviewed.DataField = "Reviewed"
        Me.txtReviewed.Height = 0.166!
        Me.txtReviewed.Left = 0.8444445!
        Me.txtReviewed.Name = "txtReviewed"
        Me.txtReviewed.Style = "font-size: 8pt; text-align: left"
        Me.txtReviewed.Text = "Reviewed"
        Me.txtReviewed.Top = 0!
        Me.txtReviewed.Width = 0.5615556!
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.166!
        Me.txtDate.Left = 1.469!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; text-align: right"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0!
        Me.txtDate.Width = 0.9200001!
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Height = 0.166!
        Me.txtRoom.Left = 3.981!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "font-size: 8pt"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0.176!
        Me.txtRoom.Width = 1.312!
        '
        'txtCategory
        '
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.166!
        Me.txtCategory.Left = 5.345!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-size: 8pt"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0!
        Me.txtCategory.Width = 1.25!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 2.442!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.479!
        '
        'txtState
        '
        Me.txtState.DataField = "State"
        Me.txtState.Height = 0.166!
        Me.txtState.Left = 0.0625!
        Me.txtState.Name = "txtState"
        Me.txtState.Style = "font-size: 8pt"
        Me.txtState.Text = "State"
        Me.txtState.Top = 0!
        Me.txtState.Width = 0.7479166!
        '
        'txtTimeStart
        '
        Me.txtTimeStart.DataField = "Time Start"
        Me.txtTimeStart.Height = 0.166!
        Me.txtTimeStart.Left = 6.652001!
        Me.txtTimeStart.Name = "txtTimeStart"
        Me.txtTimeStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeStart.Text = "Time Start"
        Me.txtTimeStart.Top = 0!
        Me.txtTimeStart.Width = 0.6729174!
        '
        'txtBuilding
        '
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.Height = 0.166!
        Me.txtBuilding.Left = 3.981!
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Style = "font-size: 8pt"
        Me.txtBuilding.Text = "Building"
        Me.txtBuilding.Top = 0!
        Me.txtBuilding.Width = 1.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.006944444!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.06944445!
        Me.Line3.Width = 9.999995!
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.006945!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1319444!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.01388889!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1393889!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.694445!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1319444!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.631945!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.[All]
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1319444!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.881945!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1319444!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'txtService
        '
        Me.txtService.DataField = "Service"
        Me.txtService.Height = 0.166!
        Me.txtService.Left = 5.345001!
        Me.txtService.Name = "txtService"
        Me.txtService.Style = "font-size: 8pt"
        Me.txtService.Text = "Service"
        Me.txtService.Top = 0.176!
        Me.txtService.Width = 1.25!
        '
        'Label4
        '
        Me.Label4.Height = 0.1814999!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 7.397!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Time End"
        Me.Label4.Top = 0.631!
        Me.Label4.Width = 0.6729174!
        '
        'txtTimeEnd
        '
        Me.txtTimeEnd.DataField = "Time End"
        Me.txtTimeEnd.Height = 0.166!
        Me.txtTimeEnd.Left = 7.397!
        Me.txtTimeEnd.Name = "txtTimeEnd"
        Me.txtTimeEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEnd.Text = "Time End"
        Me.txtTimeEnd.Top = 0!
        Me.txtTimeEnd.Width = 0.6729174!
        '
        'Label3
        '
        Me.Label3.Height = 0.1814999!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 8.126!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date Changed"
        Me.Label3.Top = 0.631!
        Me.Label3.Width = 0.9960003!
        '
        'txtDateChanged
        '
        Me.txtDateChanged.DataField = "Date Changed"
        Me.txtDateChanged.Height = 0.166!
        Me.txtDateChanged.Left = 8.126!
        Me.txtDateChanged.Name = "txtDateChanged"
        Me.txtDateChanged.Style = "font-size: 8pt; text-align: right"
        Me.txtDateChanged.Text = "Date Changed"
        Me.txtDateChanged.Top = 0.01000001!
        Me.txtDateChanged.Width = 0.9960003!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 9.189!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold"
        Me.Label6.Text = "Changed By"
        Me.Label6.Top = 0.625!
        Me.Label6.Width = 0.802!
        '
        'txtChangedBy
        '
        Me.txtChangedBy.DataField = "Changed By"
        Me.txtChangedBy.Height = 0.166!
        Me.txtChangedBy.Left = 9.189!
        Me.txtChangedBy.Name = "txtChangedBy"
        Me.txtChangedBy.Style = "font-size: 8pt"
        Me.txtChangedBy.Text = "Changed By"
        Me.txtChangedBy.Top = 0.01000001!
        Me.txtChangedBy.Width = 0.802!
        '
        'rptServiceOrderManagement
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
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBuildingRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReviewed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChangedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblParentType As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBuildingRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReviewed As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtService As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtTimeEnd As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents txtDateChanged As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtChangedBy As DataDynamics.ActiveReports.TextBox
End Class
