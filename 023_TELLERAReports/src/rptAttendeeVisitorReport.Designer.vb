<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAttendeeVisitorReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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
        Dim resources As New System.Resources.ResourceManager(GetType(rptAttendeeVisitorReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblEvent = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.lblPhoneEmail = New DataDynamics.ActiveReports.Label()
        Me.lblVistor = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.lblAttended = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtAttendee = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeEventEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtEmailAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtAttended = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPhoneEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVistor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAttended, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttendee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttended, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblGroup, Me.lblEvent, Me.Label1, Me.Label5, Me.Label6, Me.txtReportComment, Me.lblRoom, Me.lblPhoneEmail, Me.lblVistor, Me.Line5, Me.lblAttended})
        Me.PageHeader.Height = 0.9479167!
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
        Me.lblReportTitle.Text = "Attendee Visitor Report"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.335!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 2.657!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.549!
        Me.lblGroup.Width = 1.5935!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.3340001!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 5.447!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Event Name"
        Me.lblEvent.Top = 0.55!
        Me.lblEvent.Width = 1.4375!
        '
        'Label1
        '
        Me.Label1.Height = 0.3340001!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.007!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold"
        Me.Label1.Text = "Attendee"
        Me.Label1.Top = 0.55!
        Me.Label1.Width = 1.9375!
        '
        'Label5
        '
        Me.Label5.Height = 0.3340001!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 8.887!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "End"
        Me.Label5.Top = 0.55!
        Me.Label5.Width = 0.4669998!
        '
        'Label6
        '
        Me.Label6.Height = 0.3350001!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 8.391001!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Start"
        Me.Label6.Top = 0.549!
        Me.Label6.Width = 0.4559992!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.33!
        Me.txtReportComment.Width = 6.5!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.335!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 6.940001!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-size: 8pt; font-weight: bold"
        Me.lblRoom.Text = "Location"
        Me.lblRoom.Top = 0.549!
        Me.lblRoom.Width = 1.406!
        '
        'lblPhoneEmail
        '
        Me.lblPhoneEmail.Height = 0.335!
        Me.lblPhoneEmail.HyperLink = Nothing
        Me.lblPhoneEmail.Left = 4.312!
        Me.lblPhoneEmail.Name = "lblPhoneEmail"
        Me.lblPhoneEmail.Style = "font-size: 8pt; font-weight: bold"
        Me.lblPhoneEmail.Text = "Phone/Email"
        Me.lblPhoneEmail.Top = 0.549!
        Me.lblPhoneEmail.Width = 1.083!
        '
        'lblVistor
        '
        Me.lblVistor.Height = 0.3340001!
        Me.lblVistor.HyperLink = Nothing
        Me.lblVistor.Left = 2.0!
        Me.lblVistor.Name = "lblVistor"
        Me.lblVistor.Style = "font-size: 8pt; font-weight: bold; text-align: left"
        Me.lblVistor.Text = "Visitor"
        Me.lblVistor.Top = 0.55!
        Me.lblVistor.Width = 0.5940001!
        '
        'Line5
        '
        Me.Line5.Height = 0.000500083!
        Me.Line5.Left = 0.007!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8845!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.007!
        Me.Line5.X2 = 10.007!
        Me.Line5.Y1 = 0.8850001!
        Me.Line5.Y2 = 0.8845!
        '
        'lblAttended
        '
        Me.lblAttended.Height = 0.3340001!
        Me.lblAttended.HyperLink = Nothing
        Me.lblAttended.Left = 9.427!
        Me.lblAttended.Name = "lblAttended"
        Me.lblAttended.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
        Me.lblAttended.Text = "Attended"
        Me.lblAttended.Top = 0.55!
        Me.lblAttended.Width = 0.573!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtEventName, Me.txtRoomDescription, Me.txtAttendee, Me.txtTimeEventStart, Me.txtTimeEventEnd, Me.txtGroupName, Me.txtPhone, Me.TextBox1, Me.txtContact, Me.txtCompanyName, Me.txtEmailAddress, Me.txtNotes, Me.txtAttended})
        Me.Detail.Height = 0.8333333!
        Me.Detail.Name = "Detail"
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.187!
        Me.txtEventName.Left = 5.447!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0!
        Me.txtEventName.Width = 1.438!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.187!
        Me.txtRoomDescription.Left = 6.940001!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0!
        Me.txtRoomDescription.Width = 1.406!
        '
        'txtAttendee
        '
        Me.txtAttendee.DataField = "Attendee"
        Me.txtAttendee.Height = 0.1875!
        Me.txtAttendee.Left = 0!
        Me.txtAttendee.Name = "txtAttendee"
        Me.txtAttendee.Style = "font-size: 8pt"
        Me.txtAttendee.Text = "Attendee"
        Me.txtAttendee.Top = 0!
        Me.txtAttendee.Width = 1.9375!
        '
        'txtTimeEventStart
        '
        Me.txtTimeEventStart.DataField = "TimeEventStart"
        Me.txtTimeEventStart.Height = 0.187!
        Me.txtTimeEventStart.Left = 8.391001!
        Me.txtTimeEventStart.Name = "txtTimeEventStart"
        Me.txtTimeEventStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventStart.Text = "TimeEventStart"
        Me.txtTimeEventStart.Top = 0!
        Me.txtTimeEventStart.Width = 0.4559992!
        '
        'txtTimeEventEnd
        '
        Me.txtTimeEventEnd.DataField = "TimeEventEnd"
        Me.txtTimeEventEnd.Height = 0.187!
        Me.txtTimeEventEnd.Left = 8.887!
        Me.txtTimeEventEnd.Name = "txtTimeEventEnd"
        Me.txtTimeEventEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeEventEnd.Text = "TimeEventEnd"
        Me.txtTimeEventEnd.Top = 0!
        Me.txtTimeEventEnd.Width = 0.4669998!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 2.657!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.593!
        '
        'txtPhone
        '
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.Height = 0.1875!
        Me.txtPhone.Left = 4.3125!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Style = "font-size: 8pt"
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Top = 0!
        Me.txtPhone.Width = 1.0825!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Visitor"
        Me.TextBox1.Height = 0.187!
        Me.TextBox1.Left = 2.0!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 8pt"
        Me.TextBox1.Text = "Visitor"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.5940001!
        '
        'txtContact
        '
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.1875!
        Me.txtContact.Left = 2.657!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.1875!
        Me.txtContact.Width = 1.593!
        '
        'txtCompanyName
        '
        Me.txtCompanyName.DataField = "CompanyName"
        Me.txtCompanyName.Height = 0.3745!
        Me.txtCompanyName.Left = 0!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Style = "font-size: 8pt"
        Me.txtCompanyName.Text = "CompanyName"
        Me.txtCompanyName.Top = 0.1875!
        Me.txtCompanyName.Width = 1.9375!
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.DataField = "EmailAddress"
        Me.txtEmailAddress.Height = 0.1875!
        Me.txtEmailAddress.Left = 4.3125!
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Style = "font-size: 8pt"
        Me.txtEmailAddress.Text = "EmailAddress"
        Me.txtEmailAddress.Top = 0.1875!
        Me.txtEmailAddress.Width = 1.0825!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 2.75!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.375!
        Me.txtNotes.Width = 7.1875!
        '
        'txtAttended
        '
        Me.txtAttended.DataField = "Attended"
        Me.txtAttended.Height = 0.187!
        Me.txtAttended.Left = 9.427!
        Me.txtAttended.Name = "txtAttended"
        Me.txtAttended.Style = "font-size: 8.25pt; ddo-char-set: 0"
        Me.txtAttended.Top = 0!
        Me.txtAttended.Width = 0.573!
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
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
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
        'ghBookingDate
        '
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.Height = 0.3333333!
        Me.ghBookingDate.Name = "ghBookingDate"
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
        Me.txtBookingDate.Width = 4.0!
        '
        'gfBookingDate
        '
        Me.gfBookingDate.Height = 0!
        Me.gfBookingDate.Name = "gfBookingDate"
        '
        'rptAttendeeVisitorReport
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
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPhoneEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVistor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAttended, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttendee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeEventEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttended, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPhoneEmail As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVistor As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAttendee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeEventEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmailAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblAttended As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAttended As DataDynamics.ActiveReports.TextBox
End Class
