<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCancellationReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (Components Is Nothing) Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCancellationReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.lblStatus = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblSubDate = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubDate = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghDate = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtSortDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblSortDate = New DataDynamics.ActiveReports.Label()
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSortDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.Label3, Me.lblGroup, Me.lblLocation, Me.lblStatus, Me.Label7, Me.txtReportComment, Me.lblSubDate, Me.Label8, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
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
        Me.Label1.Text = "Cancellation Report"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.2125!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Res Start"
        Me.Label2.Top = 0.6000001!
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
        Me.Label3.Top = 0.6000001!
        Me.Label3.Width = 0.55!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 4.4625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.6000001!
        Me.lblGroup.Width = 1.75!
        '
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 2.6!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location / Event"
        Me.lblLocation.Top = 0.6000001!
        Me.lblLocation.Width = 1.8125!
        '
        'lblStatus
        '
        Me.lblStatus.Height = 0.1875!
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Left = 6.2625!
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Style = "font-size: 8pt; font-weight: bold"
        Me.lblStatus.Text = "Status"
        Me.lblStatus.Top = 0.6000001!
        Me.lblStatus.Width = 1.150001!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 9.25!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Res/Book ID"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 0.7229176!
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
        'lblSubDate
        '
        Me.lblSubDate.Height = 0.1875!
        Me.lblSubDate.HyperLink = Nothing
        Me.lblSubDate.Left = 0!
        Me.lblSubDate.Name = "lblSubDate"
        Me.lblSubDate.Style = "font-size: 8pt; font-weight: bold"
        Me.lblSubDate.Text = "Cancel Date"
        Me.lblSubDate.Top = 0.6000001!
        Me.lblSubDate.Width = 1.0625!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 7.45!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold"
        Me.Label8.Text = "Cancelled By/Reason"
        Me.Label8.Top = 0.6000001!
        Me.Label8.Width = 1.725001!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.7875!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtEventName, Me.txtLocation, Me.txtGroupName, Me.txtStatusDescription, Me.txtBookingID, Me.txtReservationID, Me.txtAltContact, Me.txtContact, Me.txtSubDate, Me.TextBox1, Me.TextBox2})
        Me.Detail.Height = 0.5194445!
        Me.Detail.Name = "Detail"
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.166!
        Me.txtTimeBookingStart.Left = 1.2125!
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
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 2.6!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.166!
        Me.txtEventName.Width = 1.8125!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.166!
        Me.txtLocation.Left = 2.6!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 8pt"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0!
        Me.txtLocation.Width = 1.8125!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 4.4625!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.764583!
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.Height = 0.166!
        Me.txtStatusDescription.Left = 6.2625!
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.Style = "font-size: 8pt"
        Me.txtStatusDescription.Text = "StatusDescription"
        Me.txtStatusDescription.Top = 0!
        Me.txtStatusDescription.Width = 1.150001!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 9.3!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.166!
        Me.txtBookingID.Width = 0.6729174!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 9.3!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0!
        Me.txtReservationID.Width = 0.6729174!
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.Height = 0.166!
        Me.txtAltContact.Left = 4.4625!
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.Style = "font-size: 8pt"
        Me.txtAltContact.Text = "AltContact"
        Me.txtAltContact.Top = 0.332!
        Me.txtAltContact.Width = 1.764583!
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.166!
        Me.txtContact.Left = 4.4625!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "font-size: 8pt"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0.166!
        Me.txtContact.Width = 1.764583!
        '
        'txtSubDate
        '
        Me.txtSubDate.DataField = "SubDate"
        Me.txtSubDate.Height = 0.166!
        Me.txtSubDate.Left = 0.02499998!
        Me.txtSubDate.Name = "txtSubDate"
        Me.txtSubDate.Style = "font-size: 8pt"
        Me.txtSubDate.Text = "SubDate"
        Me.txtSubDate.Top = 0!
        Me.txtSubDate.Width = 0.975!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "CancelBy"
        Me.TextBox1.Height = 0.166!
        Me.TextBox1.Left = 7.45!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 8pt"
        Me.TextBox1.Text = "CancelBy"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 1.7375!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "CancelReason"
        Me.TextBox2.Height = 0.166!
        Me.TextBox2.Left = 7.45!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 8pt"
        Me.TextBox2.Text = "CancelReason"
        Me.TextBox2.Top = 0.166!
        Me.TextBox2.Width = 1.7375!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.08333334!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.08333334!
        Me.Line3.Y2 = 0.08333334!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1458333!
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
        Me.lblReportFooterDate.Top = 0.1532778!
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
        Me.lblPages.Top = 0.1458333!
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
        Me.txtPageNumber.Top = 0.1458333!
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
        Me.txtNumberOfPages.Top = 0.1458333!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ghDate
        '
        Me.ghDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSortDate, Me.lblSortDate})
        Me.ghDate.DataField = "SortDate"
        Me.ghDate.Height = 0.3333333!
        Me.ghDate.Name = "ghDate"
        '
        'txtSortDate
        '
        Me.txtSortDate.DataField = "SortDate"
        Me.txtSortDate.Height = 0.1875!
        Me.txtSortDate.Left = 1.0!
        Me.txtSortDate.Name = "txtSortDate"
        Me.txtSortDate.Style = "font-weight: bold"
        Me.txtSortDate.Text = "SortDate"
        Me.txtSortDate.Top = 0.0625!
        Me.txtSortDate.Width = 3.125!
        '
        'lblSortDate
        '
        Me.lblSortDate.Height = 0.1875!
        Me.lblSortDate.HyperLink = Nothing
        Me.lblSortDate.Left = 0.0!
        Me.lblSortDate.Name = "lblSortDate"
        Me.lblSortDate.Style = "font-weight: bold; ddo-char-set: 0"
        Me.lblSortDate.Text = "Booking Date:"
        Me.lblSortDate.Top = 0.0625!
        Me.lblSortDate.Width = 1.0!
        '
        'gfDate
        '
        Me.gfDate.Height = 0.08333334!
        Me.gfDate.Name = "gfDate"
        '
        'rptCancellationReport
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatusDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSortDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSubDate As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSortDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSortDate As DataDynamics.ActiveReports.Label
End Class
