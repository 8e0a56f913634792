<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSetupWorksheet
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSetupWorksheet))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.lblLocation = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.lblStatus = New DataDynamics.ActiveReports.Label
        Me.lblEC = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtEventTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtVIP = New DataDynamics.ActiveReports.TextBox
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtHighlight = New DataDynamics.ActiveReports.TextBox
        Me.lblUDFs = New DataDynamics.ActiveReports.Label
        Me.subUDFs = New DataDynamics.ActiveReports.SubReport
        Me.subDetails = New DataDynamics.ActiveReports.SubReport
        Me.lblBookingUDFs = New DataDynamics.ActiveReports.Label
        Me.subBookingUDFs = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label
        Me.lblFooterLabel1 = New DataDynamics.ActiveReports.Label
        Me.ghDate = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.subHolidays = New DataDynamics.ActiveReports.SubReport
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBookingUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.Label3, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Label5, Me.Label6, Me.lblStatus, Me.lblEC, Me.Label7, Me.Line5, Me.txtReportComment})
        Me.PageHeader.Height = 0.90625!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company, Ltd."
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
        Me.Label1.Text = "Setup Worksheet"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.15!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Res Start"
        Me.Label2.Top = 0.6900001!
        Me.Label2.Width = 0.55!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.8!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Res End"
        Me.Label3.Top = 0.6900001!
        Me.Label3.Width = 0.55!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 6.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.6900001!
        Me.lblGroup.Width = 1.8375!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 4.3125!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Setup / Event Type"
        Me.lblEvent.Top = 0.6900001!
        Me.lblEvent.Width = 1.6875!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 2.5375!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location / Event"
        Me.lblLocation.Top = 0.6900001!
        Me.lblLocation.Width = 1.7125!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Evt End"
        Me.Label5.Top = 0.6900001!
        Me.Label5.Width = 0.55!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.7!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Evt Start"
        Me.Label6.Top = 0.6900001!
        Me.Label6.Width = 0.55!
        '
        'lblStatus
        '
        Me.lblStatus.Height = 0.1875!
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Left = 7.9375!
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Style = "font-size: 8pt; font-weight: bold"
        Me.lblStatus.Text = "Status"
        Me.lblStatus.Top = 0.6900001!
        Me.lblStatus.Width = 1.0!
        '
        'lblEC
        '
        Me.lblEC.Height = 0.1875!
        Me.lblEC.HyperLink = Nothing
        Me.lblEC.Left = 9.0125!
        Me.lblEC.Name = "lblEC"
        Me.lblEC.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEC.Text = "EC"
        Me.lblEC.Top = 0.6900001!
        Me.lblEC.Width = 0.3625001!
        '
        'Label7
        '
        Me.Label7.Height = 0.2875001!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 9.4375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Res ID    Book ID"
        Me.Label7.Top = 0.59!
        Me.Label7.Width = 0.535!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8775!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.8775!
        Me.Line5.Y2 = 0.8775!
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
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtSetup, Me.txtEventName, Me.txtLocation, Me.txtPrevDay, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtEventTypeDescription, Me.txtGroupName, Me.txtStatusDescription, Me.txtEventCoordinator, Me.txtBookingID, Me.txtReservationID, Me.txtVIP, Me.txtAltContact, Me.txtContact, Me.txtHighlight, Me.lblUDFs, Me.subUDFs, Me.subDetails, Me.lblBookingUDFs, Me.subBookingUDFs})
        Me.Detail.Height = 1.156917!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtNextDay
        '
        Me.txtNextDay.CanShrink = True
        Me.txtNextDay.DataField = "EndTimeDisplay"
        Me.txtNextDay.Height = 0.166!
        Me.txtNextDay.Left = 2.35!
        Me.txtNextDay.Name = "txtNextDay"
        Me.txtNextDay.Style = "font-family: Marlett; vertical-align: middle"
        Me.txtNextDay.Text = "4"
        Me.txtNextDay.Top = 0!
        Me.txtNextDay.Width = 0.1500001!
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.166!
        Me.txtTimeBookingStart.Left = 0.15!
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        Me.txtTimeBookingStart.Top = 0!
        Me.txtTimeBookingStart.Width = 0.55!
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Height = 0.166!
        Me.txtTimeBookingEnd.Left = 1.8!
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Top = 0!
        Me.txtTimeBookingEnd.Width = 0.55!
        '
        'txtSetup
        '
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.Height = 0.166!
        Me.txtSetup.Left = 4.3125!
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.Style = "font-size: 8pt; white-space: inherit"
        Me.txtSetup.Text = "SetupTypeandCount"
        Me.txtSetup.Top = 0!
        Me.txtSetup.Width = 1.6875!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 2.5375!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.166!
        Me.txtEventName.Width = 1.7125!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.166!
        Me.txtLocation.Left = 2.5375!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0!
        Me.txtLocation.Width = 1.7125!
        '
        'txtPrevDay
        '
        Me.txtPrevDay.CanShrink = True
        Me.txtPrevDay.DataField = "StartTimeDisplay"
        Me.txtPrevDay.Height = 0.166!
        Me.txtPrevDay.Left = 0.01041667!
        Me.txtPrevDay.Name = "txtPrevDay"
        Me.txtPrevDay.Style = "font-family: Marlett; text-align: right; vertical-align: middle"
        Me.txtPrevDay.Text = "3"
        Me.txtPrevDay.Top = 0!
        Me.txtPrevDay.Width = 0.125!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Height = 0.166!
        Me.txtTimeEventStart.Left = 0.7!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 0!
        Me.txtTimeEventStart.Width = 0.55!
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Height = 0.166!
        Me.txtTimeEventEnd.Left = 1.25!
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        Me.txtTimeEventEnd.Top = 0!
        Me.txtTimeEventEnd.Width = 0.55!
        '
        'txtEventTypeDescription
        '
        Me.txtEventTypeDescription.DataField = "EventTypeDescription"
        Me.txtEventTypeDescription.Height = 0.166!
        Me.txtEventTypeDescription.Left = 4.3125!
        Me.txtEventTypeDescription.Name = "txtEventTypeDescription"
        Me.txtEventTypeDescription.Style = "font-size: 8pt; white-space: inherit"
        Me.txtEventTypeDescription.Text = "EventTypeDescription"
        Me.txtEventTypeDescription.Top = 0.166!
        Me.txtEventTypeDescription.Width = 1.6875!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 6.0625!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt; white-space: inherit"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.8375!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.332!
        Me.txtStatusDescription.Left = 7.9375!
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "font-size: 8pt"
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0!
        Me.txtStatusDescription.Width = 1.0!
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.CanGrow = False
        Me.txtEventCoordinator.CanShrink = True
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.Height = 0.166!
        Me.txtEventCoordinator.Left = 9.0125!
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.Style = "font-size: 8pt"
        Me.txtEventCoordinator.Text = "EventCoordinator"
        Me.txtEventCoordinator.Top = 0!
        Me.txtEventCoordinator.Width = 0.3625001!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 9.4375!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.166!
        Me.txtBookingID.Width = 0.535!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 9.4375!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0!
        Me.txtReservationID.Width = 0.535!
        '
        'txtVIP
        '
        Me.txtVIP.DataField = "VIP"
        Me.txtVIP.Height = 0.166!
        Me.txtVIP.Left = 9.0125!
        Me.txtVIP.Name = "txtVIP"
        Me.txtVIP.Style = "font-size: 8pt; font-weight: bold"
        Me.txtVIP.Text = "VIP"
        Me.txtVIP.Top = 0.166!
        Me.txtVIP.Width = 0.3625001!
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.Height = 0.166!
        Me.txtAltContact.Left = 6.0625!
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Style = "font-size: 8pt; white-space: inherit"
        Me.txtAltContact.Text = "AltContact"
        Me.txtAltContact.Top = 0.332!
        Me.txtAltContact.Width = 1.8375!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.166!
        Me.txtContact.Left = 6.0625!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt; white-space: inherit"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.166!
        Me.txtContact.Width = 1.8375!
        '
        'txtHighlight
        '
        Me.txtHighlight.CanShrink = True
        Me.txtHighlight.Height = 0.166!
        Me.txtHighlight.Left = 9.375!
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.txtHighlight.Text = "*"
        Me.txtHighlight.Top = 0.1666667!
        Me.txtHighlight.Width = 0.06250095!
        '
        'lblUDFs
        '
        Me.lblUDFs.Height = 0.1875!
        Me.lblUDFs.HyperLink = Nothing
        Me.lblUDFs.Left = 1.037!
        Me.lblUDFs.Name = "lblUDFs"
        Me.lblUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblUDFs.Text = "Res. User Defined Fields:"
        Me.lblUDFs.Top = 0.498!
        Me.lblUDFs.Width = 1.4375!
        '
        'subUDFs
        '
        Me.subUDFs.CloseBorder = False
        Me.subUDFs.Height = 0.1875!
        Me.subUDFs.Left = 2.537!
        Me.subUDFs.Name = "subUDFs"
        Me.subUDFs.Report = Nothing
        Me.subUDFs.ReportName = "SubReport1"
        Me.subUDFs.Top = 0.498!
        Me.subUDFs.Width = 6.474999!
        '
        'subDetails
        '
        Me.subDetails.CloseBorder = False
        Me.subDetails.Height = 0.231!
        Me.subDetails.Left = 2.538!
        Me.subDetails.Name = "subDetails"
        Me.subDetails.Report = Nothing
        Me.subDetails.ReportName = "subDetails"
        Me.subDetails.Top = 0.8720001!
        Me.subDetails.Width = 6.474998!
        '
        'lblBookingUDFs
        '
        Me.lblBookingUDFs.Height = 0.1875!
        Me.lblBookingUDFs.HyperLink = Nothing
        Me.lblBookingUDFs.Left = 1.038!
        Me.lblBookingUDFs.Name = "lblBookingUDFs"
        Me.lblBookingUDFs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblBookingUDFs.Text = "Bkg. User Defined Fields:"
        Me.lblBookingUDFs.Top = 0.6850001!
        Me.lblBookingUDFs.Width = 1.4375!
        '
        'subBookingUDFs
        '
        Me.subBookingUDFs.CloseBorder = False
        Me.subBookingUDFs.Height = 0.1875!
        Me.subBookingUDFs.Left = 2.538!
        Me.subBookingUDFs.Name = "subBookingUDFs"
        Me.subBookingUDFs.Report = Nothing
        Me.subBookingUDFs.ReportName = "SubReport1"
        Me.subBookingUDFs.Top = 0.6850001!
        Me.subBookingUDFs.Width = 6.474998!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblFooterLabel2, Me.lblFooterLabel1})
        Me.PageFooter.Height = 0.5625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.25!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.25!
        Me.Line3.Y2 = 0.25!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.3125!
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
        Me.lblReportFooterDate.Top = 0.3199444!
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
        Me.lblPages.Top = 0.3125!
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
        Me.txtPageNumber.Top = 0.3125!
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
        Me.txtNumberOfPages.Top = 0.3125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Height = 0.1875!
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Left = 0.3333333!
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Style = "font-size: 8pt; font-style: italic"
        Me.lblFooterLabel2.Text = "Indicates event starts on previous day or ends on next day"
        Me.lblFooterLabel2.Top = 0!
        Me.lblFooterLabel2.Visible = False
        Me.lblFooterLabel2.Width = 4.125!
        '
        'lblFooterLabel1
        '
        Me.lblFooterLabel1.Height = 0.1875!
        Me.lblFooterLabel1.HyperLink = Nothing
        Me.lblFooterLabel1.Left = 0!
        Me.lblFooterLabel1.Name = "lblFooterLabel1"
        Me.lblFooterLabel1.Style = "font-family: Marlett; font-size: 8pt"
        Me.lblFooterLabel1.Text = "34"
        Me.lblFooterLabel1.Top = 0!
        Me.lblFooterLabel1.Visible = False
        Me.lblFooterLabel1.Width = 0.3125!
        '
        'ghDate
        '
        Me.ghDate.CanShrink = True
        Me.ghDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.subHolidays})
        Me.ghDate.DataField = "BookingDate"
        Me.ghDate.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghDate.Height = 0.4270833!
        Me.ghDate.KeepTogether = True
        Me.ghDate.Name = "ghDate"
        Me.ghDate.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.Height = 0.1875!
        Me.txtBookingDate.Left = 0!
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.Style = "font-weight: bold"
        Me.txtBookingDate.Text = "BookingDate"
        Me.txtBookingDate.Top = 0.0625!
        Me.txtBookingDate.Width = 3.125!
        '
        'subHolidays
        '
        Me.subHolidays.CloseBorder = False
        Me.subHolidays.Height = 0.166!
        Me.subHolidays.Left = 0!
        Me.subHolidays.Name = "subHolidays"
        Me.subHolidays.Report = Nothing
        Me.subHolidays.Top = 0.25!
        Me.subHolidays.Width = 3.125!
        '
        'gfDate
        '
        Me.gfDate.Height = 0.1979167!
        Me.gfDate.KeepTogether = True
        Me.gfDate.Name = "gfDate"
        '
        'ghBookingID
        '
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingID.Height = 0.05138889!
        Me.ghBookingID.KeepTogether = True
        Me.ghBookingID.Name = "ghBookingID"
        Me.ghBookingID.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'gfBookingID
        '
        Me.gfBookingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfBookingID.Height = 0.08333334!
        Me.gfBookingID.KeepTogether = True
        Me.gfBookingID.Name = "gfBookingID"
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.03819444!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0!
        Me.Line6.X2 = 10.0!
        Me.Line6.Y1 = 0.03819444!
        Me.Line6.Y2 = 0.03819444!
        '
        'rptSetupWorksheet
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
        Me.Sections.Add(Me.ghDate)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
                    "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHighlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBookingUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEC As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNextDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrevDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVIP As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHighlight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterLabel1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subHolidays As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents lblUDFs As DataDynamics.ActiveReports.Label
    Private WithEvents subUDFs As DataDynamics.ActiveReports.SubReport
    Private WithEvents subDetails As DataDynamics.ActiveReports.SubReport
    Private WithEvents lblBookingUDFs As DataDynamics.ActiveReports.Label
    Private WithEvents subBookingUDFs As DataDynamics.ActiveReports.SubReport
End Class
