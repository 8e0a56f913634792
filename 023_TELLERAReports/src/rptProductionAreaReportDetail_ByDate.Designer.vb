<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptProductionAreaReportDetail_ByDate
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the ActiveReports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'This method is required by the ActiveReports Designer.  Do not modify it
    ' in the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptProductionAreaReportDetail_ByDate))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtTimeSOStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeSOEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox()
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtServiceType = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
        Me.gfCategory = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghProductionArea = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtProductionArea = New DataDynamics.ActiveReports.TextBox()
        Me.gfProductionArea = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghProductionItem = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtProductionItem = New DataDynamics.ActiveReports.TextBox()
        Me.gfProductionItem = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeSOStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeSOEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductionArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProductionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label7, Me.txtReportComment, Me.lblRoom, Me.Label10, Me.Label12, Me.Label1, Me.lblGroup, Me.Label4, Me.Label2, Me.Label3, Me.Line5})
        Me.PageHeader.Height = 0.9583334!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Hospitality Group, Inc."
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
        Me.lblReportTitle.Text = "Production Report"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 8.506001!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Item Qty."
        Me.Label7.Top = 0.715!
        Me.Label7.Width = 0.6729174!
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
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 4.687!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-size: 8pt; font-weight: bold"
        Me.lblRoom.Text = "Room/Status"
        Me.lblRoom.Top = 0.715!
        Me.lblRoom.Width = 1.489501!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Start"
        Me.Label10.Top = 0.715!
        Me.Label10.Width = 0.55!
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 7.7565!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Qty."
        Me.Label12.Top = 0.7149999!
        Me.Label12.Width = 0.6729174!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.625!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "End"
        Me.Label1.Top = 0.715!
        Me.Label1.Width = 0.55!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 2.25!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group/Event"
        Me.lblGroup.Top = 0.715!
        Me.lblGroup.Width = 2.385!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.2465!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "Resource"
        Me.Label4.Top = 0.7149999!
        Me.Label4.Width = 1.4475!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.25!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold"
        Me.Label2.Text = "Service Type"
        Me.Label2.Top = 0.715!
        Me.Label2.Width = 0.9375!
        '
        'Label3
        '
        Me.Label3.Height = 0.3004999!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 9.25!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Res ID    Book ID"
        Me.Label3.Top = 0.6020001!
        Me.Label3.Width = 0.75!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.9025!
        Me.Line5.Width = 10!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.9025!
        Me.Line5.Y2 = 0.9025!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeSOStart, Me.txtTimeSOEnd, Me.txtEventName, Me.txtItemQuantity, Me.txtQuantity, Me.txtRoom, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtGroupName, Me.txtStatus, Me.txtResourceDescription, Me.txtServiceType, Me.txtNotes, Me.subUDFs, Me.txtBookingID, Me.txtReservationID})
        Me.Detail.Height = 0.84375!
        Me.Detail.Name = "Detail"
        '
        'txtTimeSOStart
        '
        Me.txtTimeSOStart.DataField = "TimeSOStart"
        Me.txtTimeSOStart.Height = 0.166!
        Me.txtTimeSOStart.Left = 0!
        Me.txtTimeSOStart.Name = "txtTimeSOStart"
        Me.txtTimeSOStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeSOStart.Text = "TimeSOStart"
        Me.txtTimeSOStart.Top = 0!
        Me.txtTimeSOStart.Width = 0.55!
        '
        'txtTimeSOEnd
        '
        Me.txtTimeSOEnd.DataField = "TimeSOEnd"
        Me.txtTimeSOEnd.Height = 0.166!
        Me.txtTimeSOEnd.Left = 0.625!
        Me.txtTimeSOEnd.Name = "txtTimeSOEnd"
        Me.txtTimeSOEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeSOEnd.Text = "TimeSOEnd"
        Me.txtTimeSOEnd.Top = 0!
        Me.txtTimeSOEnd.Width = 0.55!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 2.25!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.166!
        Me.txtEventName.Width = 2.3855!
        '
        'txtItemQuantity
        '
        Me.txtItemQuantity.DataField = "ItemQuantity"
        Me.txtItemQuantity.Height = 0.166!
        Me.txtItemQuantity.Left = 8.5065!
        Me.txtItemQuantity.Name = "txtItemQuantity"
        Me.txtItemQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtItemQuantity.Text = "ItemQuantity"
        Me.txtItemQuantity.Top = 0!
        Me.txtItemQuantity.Width = 0.6729174!
        '
        'txtQuantity
        '
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.166!
        Me.txtQuantity.Left = 7.7565!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right"
        Me.txtQuantity.Text = "Quantity"
        Me.txtQuantity.Top = 0!
        Me.txtQuantity.Width = 0.6729174!
        '
        'txtRoom
        '
        Me.txtRoom.CanShrink = True
        Me.txtRoom.DataField = "RoomDescription"
        Me.txtRoom.Height = 0.166!
        Me.txtRoom.Left = 4.687!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "font-size: 8pt"
        Me.txtRoom.Text = "RoomDescription"
        Me.txtRoom.Top = 0!
        Me.txtRoom.Width = 1.489501!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Height = 0.166!
        Me.txtTimeEventStart.Left = 0!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 0!
        Me.txtTimeEventStart.Visible = False
        Me.txtTimeEventStart.Width = 0.55!
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Height = 0.166!
        Me.txtTimeEventEnd.Left = 0.625!
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        Me.txtTimeEventEnd.Top = 0!
        Me.txtTimeEventEnd.Visible = False
        Me.txtTimeEventEnd.Width = 0.55!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 2.25!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 2.385!
        '
        'txtStatus
        '
        Me.txtStatus.CanShrink = True
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.166!
        Me.txtStatus.Left = 4.686501!
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "font-size: 8pt"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 0.166!
        Me.txtStatus.Width = 1.489501!
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.CanShrink = True
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.166!
        Me.txtResourceDescription.Left = 6.2465!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0!
        Me.txtResourceDescription.Width = 1.4475!
        '
        'txtServiceType
        '
        Me.txtServiceType.CanShrink = True
        Me.txtServiceType.DataField = "ServiceType"
        Me.txtServiceType.Height = 0.166!
        Me.txtServiceType.Left = 1.25!
        Me.txtServiceType.Name = "txtServiceType"
        Me.txtServiceType.Style = "font-size: 8pt"
        Me.txtServiceType.Text = "ServiceType"
        Me.txtServiceType.Top = 0!
        Me.txtServiceType.Width = 0.9375!
        '
        'txtNotes
        '
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 3.86!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.656!
        Me.txtNotes.Width = 6.0625!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 3.86!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = ""
        Me.subUDFs.Top = 0.4685!
        Me.subUDFs.Width = 6.0625!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 9.25!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.166!
        Me.txtBookingID.Width = 0.7500001!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 9.25!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0!
        Me.txtReservationID.Width = 0.75!
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.Height = 0.25!
        Me.txtBookingDate.Left = 0!
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.Style = "font-size: 12pt; font-weight: bold"
        Me.txtBookingDate.Text = "BookingDate"
        Me.txtBookingDate.Top = 0.062!
        Me.txtBookingDate.Width = 4.0!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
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
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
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
        'ghBookingDate
        '
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.Height = 0.3645833!
        Me.ghBookingDate.Name = "ghBookingDate"
        Me.ghBookingDate.NewPage = DataDynamics.ActiveReports.NewPage.Before
        Me.ghBookingDate.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'gfBookingDate
        '
        Me.gfBookingDate.Height = 0.0!
        Me.gfBookingDate.Name = "gfBookingDate"
        '
        'ghCategory
        '
        Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
        Me.ghCategory.DataField = "Category"
        Me.ghCategory.Height = 0.3125!
        Me.ghCategory.Name = "ghCategory"
        Me.ghCategory.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtCategory
        '
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.208!
        Me.txtCategory.Left = 0.07300001!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-size: 10pt; font-weight: bold"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0.052!
        Me.txtCategory.Width = 4.0!
        '
        'gfCategory
        '
        Me.gfCategory.Height = 0.0!
        Me.gfCategory.Name = "gfCategory"
        Me.gfCategory.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'ghProductionArea
        '
        Me.ghProductionArea.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtProductionArea})
        Me.ghProductionArea.DataField = "ProductionArea"
        Me.ghProductionArea.Height = 0.21875!
        Me.ghProductionArea.Name = "ghProductionArea"
        '
        'txtProductionArea
        '
        Me.txtProductionArea.DataField = "ProductionArea"
        Me.txtProductionArea.Height = 0.1875!
        Me.txtProductionArea.Left = 0.1875!
        Me.txtProductionArea.Name = "txtProductionArea"
        Me.txtProductionArea.Style = "font-size: 10pt; font-weight: bold"
        Me.txtProductionArea.Text = "ProductionArea"
        Me.txtProductionArea.Top = 0.0!
        Me.txtProductionArea.Width = 2.875!
        '
        'gfProductionArea
        '
        Me.gfProductionArea.Height = 0.0!
        Me.gfProductionArea.Name = "gfProductionArea"
        Me.gfProductionArea.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'ghProductionItem
        '
        Me.ghProductionItem.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtProductionItem})
        Me.ghProductionItem.DataField = "ProductionItem"
        Me.ghProductionItem.Height = 0.1979167!
        Me.ghProductionItem.Name = "ghProductionItem"
        '
        'txtProductionItem
        '
        Me.txtProductionItem.DataField = "ProductionItem"
        Me.txtProductionItem.Height = 0.1875!
        Me.txtProductionItem.Left = 0.3125!
        Me.txtProductionItem.Name = "txtProductionItem"
        Me.txtProductionItem.Style = "font-size: 10pt"
        Me.txtProductionItem.Text = "ProductionItem"
        Me.txtProductionItem.Top = 0.0!
        Me.txtProductionItem.Width = 2.875!
        '
        'gfProductionItem
        '
        Me.gfProductionItem.Height = 0.0!
        Me.gfProductionItem.Name = "gfProductionItem"
        '
        'rptProductionAreaReportDetail_ByDate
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
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.ghCategory)
        Me.Sections.Add(Me.ghProductionArea)
        Me.Sections.Add(Me.ghProductionItem)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfProductionItem)
        Me.Sections.Add(Me.gfProductionArea)
        Me.Sections.Add(Me.gfCategory)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" &
            "nt-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeSOStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeSOEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductionArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProductionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTimeSOStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeSOEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ghProductionArea As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfProductionArea As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtProductionArea As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ghProductionItem As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfProductionItem As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtProductionItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtServiceType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
End Class
