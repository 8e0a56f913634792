<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptBenchmarkDetail2
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptBenchmarkDetail2))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtItemDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox
        Me.txtPercent = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalBookings = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingsPerDay = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingsDayRoom = New DataDynamics.ActiveReports.TextBox
        Me.txtUtilization = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalMinutes = New DataDynamics.ActiveReports.TextBox
        Me.ghGrouping = New DataDynamics.ActiveReports.GroupHeader
        Me.txtGrouping = New DataDynamics.ActiveReports.TextBox
        Me.lblItem = New DataDynamics.ActiveReports.Label
        Me.lblQuantity = New DataDynamics.ActiveReports.Label
        Me.lblPercent = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.gfGrouping = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalQuantity = New DataDynamics.ActiveReports.TextBox
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalTotalBookings = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalBookingsPerDay = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalBookingsDayRoom = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalUtilization = New DataDynamics.ActiveReports.TextBox
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtTotalTotalMinutes = New DataDynamics.ActiveReports.TextBox
        Me.ghSpacer = New DataDynamics.ActiveReports.GroupHeader
        Me.gfSpacer = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingsPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingsDayRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrouping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTotalBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookingsPerDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBookingsDayRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalTotalMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.CanShrink = True
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtItemDescription, Me.txtQuantity, Me.txtPercent, Me.txtTotalBookings, Me.txtBookingsPerDay, Me.txtBookingsDayRoom, Me.txtUtilization, Me.txtTotalMinutes})
        Me.Detail1.Height = 0.2083334!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'txtItemDescription
        '
        Me.txtItemDescription.DataField = "ItemDescription"
        Me.txtItemDescription.Height = 0.1875!
        Me.txtItemDescription.Left = 0.0!
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtItemDescription.Text = "ItemDescription"
        Me.txtItemDescription.Top = 0.0!
        Me.txtItemDescription.Width = 3.740001!
        '
        'txtQuantity
        '
        Me.txtQuantity.DataField = "Quantity"
        Me.txtQuantity.Height = 0.1875!
        Me.txtQuantity.Left = 3.802!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtQuantity.Text = "Quantity"
        Me.txtQuantity.Top = 0.0!
        Me.txtQuantity.Width = 1.1875!
        '
        'txtPercent
        '
        Me.txtPercent.DataField = "Percent"
        Me.txtPercent.Height = 0.1875!
        Me.txtPercent.Left = 5.042!
        Me.txtPercent.Name = "txtPercent"
        Me.txtPercent.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtPercent.Text = "Percent"
        Me.txtPercent.Top = 0.0!
        Me.txtPercent.Width = 0.6880002!
        '
        'txtTotalBookings
        '
        Me.txtTotalBookings.DataField = "TotalBookings"
        Me.txtTotalBookings.Height = 0.1875!
        Me.txtTotalBookings.Left = 5.802!
        Me.txtTotalBookings.Name = "txtTotalBookings"
        Me.txtTotalBookings.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalBookings.Text = "TotalBookings"
        Me.txtTotalBookings.Top = 0.0!
        Me.txtTotalBookings.Width = 0.9900002!
        '
        'txtBookingsPerDay
        '
        Me.txtBookingsPerDay.DataField = "BookingsPerDay"
        Me.txtBookingsPerDay.Height = 0.1875!
        Me.txtBookingsPerDay.Left = 6.864!
        Me.txtBookingsPerDay.Name = "txtBookingsPerDay"
        Me.txtBookingsPerDay.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtBookingsPerDay.Text = "BookingsPerDay"
        Me.txtBookingsPerDay.Top = 0.0!
        Me.txtBookingsPerDay.Width = 0.99!
        '
        'txtBookingsDayRoom
        '
        Me.txtBookingsDayRoom.DataField = "BookingsDayRoom"
        Me.txtBookingsDayRoom.Height = 0.1875!
        Me.txtBookingsDayRoom.Left = 7.906!
        Me.txtBookingsDayRoom.Name = "txtBookingsDayRoom"
        Me.txtBookingsDayRoom.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtBookingsDayRoom.Text = "BookingsDayRoom"
        Me.txtBookingsDayRoom.Top = 0.0!
        Me.txtBookingsDayRoom.Width = 0.99!
        '
        'txtUtilization
        '
        Me.txtUtilization.DataField = "Utilization"
        Me.txtUtilization.Height = 0.1875!
        Me.txtUtilization.Left = 8.947001!
        Me.txtUtilization.Name = "txtUtilization"
        Me.txtUtilization.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtUtilization.Text = "Utilization"
        Me.txtUtilization.Top = 0.0!
        Me.txtUtilization.Width = 0.99!
        '
        'txtTotalMinutes
        '
        Me.txtTotalMinutes.DataField = "TotalMinutes"
        Me.txtTotalMinutes.Height = 0.1875!
        Me.txtTotalMinutes.Left = 1.302!
        Me.txtTotalMinutes.Name = "txtTotalMinutes"
        Me.txtTotalMinutes.Style = "color: Red; font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalMinutes.Text = "TotalMinutes"
        Me.txtTotalMinutes.Top = 0.0!
        Me.txtTotalMinutes.Visible = False
        Me.txtTotalMinutes.Width = 1.1875!
        '
        'ghGrouping
        '
        Me.ghGrouping.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrouping, Me.lblItem, Me.lblQuantity, Me.lblPercent, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Line1})
        Me.ghGrouping.DataField = "Grouping"
        Me.ghGrouping.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghGrouping.Height = 0.5418333!
        Me.ghGrouping.KeepTogether = True
        Me.ghGrouping.Name = "ghGrouping"
        '
        'txtGrouping
        '
        Me.txtGrouping.DataField = "Grouping"
        Me.txtGrouping.Height = 0.188!
        Me.txtGrouping.Left = 0.0!
        Me.txtGrouping.Name = "txtGrouping"
        Me.txtGrouping.Style = "font-size: 10pt; font-weight: bold; ddo-char-set: 1"
        Me.txtGrouping.Text = "Grouping"
        Me.txtGrouping.Top = 0.02!
        Me.txtGrouping.Width = 8.501!
        '
        'lblItem
        '
        Me.lblItem.Height = 0.1875!
        Me.lblItem.HyperLink = Nothing
        Me.lblItem.Left = 0.0!
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblItem.Text = "Item"
        Me.lblItem.Top = 0.301!
        Me.lblItem.Width = 3.740001!
        '
        'lblQuantity
        '
        Me.lblQuantity.Height = 0.1875!
        Me.lblQuantity.HyperLink = Nothing
        Me.lblQuantity.Left = 3.802!
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblQuantity.Text = "Quantity"
        Me.lblQuantity.Top = 0.301!
        Me.lblQuantity.Width = 1.1875!
        '
        'lblPercent
        '
        Me.lblPercent.Height = 0.1875!
        Me.lblPercent.HyperLink = Nothing
        Me.lblPercent.Left = 5.042!
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblPercent.Text = "%"
        Me.lblPercent.Top = 0.301!
        Me.lblPercent.Width = 0.6880002!
        '
        'Label1
        '
        Me.Label1.Height = 0.1865!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.802!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Total Bookings"
        Me.Label1.Top = 0.301!
        Me.Label1.Width = 0.9900007!
        '
        'Label2
        '
        Me.Label2.Height = 0.1865!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.864!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label2.Text = "Bookings Per Day"
        Me.Label2.Top = 0.301!
        Me.Label2.Width = 0.9900007!
        '
        'Label3
        '
        Me.Label3.Height = 0.2815!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.906!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label3.Text = "Bookings Day/Room"
        Me.Label3.Top = 0.206!
        Me.Label3.Width = 0.9900007!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 8.947001!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label4.Text = "Utilization"
        Me.Label4.Top = 0.3!
        Me.Label4.Width = 0.9900007!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.489!
        Me.Line1.Width = 9.9375!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 0.489!
        Me.Line1.Y2 = 0.489!
        '
        'gfGrouping
        '
        Me.gfGrouping.CanShrink = True
        Me.gfGrouping.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalQuantity, Me.TextBox2, Me.txtTotalTotalBookings, Me.txtTotalBookingsPerDay, Me.txtTotalBookingsDayRoom, Me.txtTotalUtilization, Me.Label5, Me.Line2, Me.txtTotalTotalMinutes})
        Me.gfGrouping.Height = 0.2809167!
        Me.gfGrouping.KeepTogether = True
        Me.gfGrouping.Name = "gfGrouping"
        '
        'txtTotalQuantity
        '
        Me.txtTotalQuantity.DataField = "Quantity"
        Me.txtTotalQuantity.Height = 0.1875!
        Me.txtTotalQuantity.Left = 3.802!
        Me.txtTotalQuantity.Name = "txtTotalQuantity"
        Me.txtTotalQuantity.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalQuantity.SummaryGroup = "ghGrouping"
        Me.txtTotalQuantity.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalQuantity.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalQuantity.Text = "Quantity"
        Me.txtTotalQuantity.Top = 0.03!
        Me.txtTotalQuantity.Width = 1.1875!
        '
        'TextBox2
        '
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 5.042!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.TextBox2.Text = "100%"
        Me.TextBox2.Top = 0.03!
        Me.TextBox2.Width = 0.6880002!
        '
        'txtTotalTotalBookings
        '
        Me.txtTotalTotalBookings.DataField = "TotalBookings"
        Me.txtTotalTotalBookings.Height = 0.1875!
        Me.txtTotalTotalBookings.Left = 5.802001!
        Me.txtTotalTotalBookings.Name = "txtTotalTotalBookings"
        Me.txtTotalTotalBookings.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalTotalBookings.SummaryGroup = "ghGrouping"
        Me.txtTotalTotalBookings.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalTotalBookings.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalTotalBookings.Text = "TotalBookings"
        Me.txtTotalTotalBookings.Top = 0.03!
        Me.txtTotalTotalBookings.Width = 0.99!
        '
        'txtTotalBookingsPerDay
        '
        Me.txtTotalBookingsPerDay.Height = 0.1875!
        Me.txtTotalBookingsPerDay.Left = 6.864001!
        Me.txtTotalBookingsPerDay.Name = "txtTotalBookingsPerDay"
        Me.txtTotalBookingsPerDay.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalBookingsPerDay.Text = "BookingsPerDay"
        Me.txtTotalBookingsPerDay.Top = 0.03!
        Me.txtTotalBookingsPerDay.Width = 0.99!
        '
        'txtTotalBookingsDayRoom
        '
        Me.txtTotalBookingsDayRoom.Height = 0.1875!
        Me.txtTotalBookingsDayRoom.Left = 7.906!
        Me.txtTotalBookingsDayRoom.Name = "txtTotalBookingsDayRoom"
        Me.txtTotalBookingsDayRoom.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalBookingsDayRoom.Text = "BookingsDayRoom"
        Me.txtTotalBookingsDayRoom.Top = 0.03!
        Me.txtTotalBookingsDayRoom.Width = 0.99!
        '
        'txtTotalUtilization
        '
        Me.txtTotalUtilization.Height = 0.1875!
        Me.txtTotalUtilization.Left = 8.947!
        Me.txtTotalUtilization.Name = "txtTotalUtilization"
        Me.txtTotalUtilization.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalUtilization.Text = "Utilization"
        Me.txtTotalUtilization.Top = 0.03!
        Me.txtTotalUtilization.Width = 0.99!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.552!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.Label5.Text = "Total"
        Me.Label5.Top = 0.03!
        Me.Label5.Width = 1.1875!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 3.802!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0!
        Me.Line2.Width = 6.1355!
        Me.Line2.X1 = 3.802!
        Me.Line2.X2 = 9.9375!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'txtTotalTotalMinutes
        '
        Me.txtTotalTotalMinutes.DataField = "TotalMinutes"
        Me.txtTotalTotalMinutes.Height = 0.1875!
        Me.txtTotalTotalMinutes.Left = 1.302!
        Me.txtTotalTotalMinutes.Name = "txtTotalTotalMinutes"
        Me.txtTotalTotalMinutes.Style = "color: Red; font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTotalTotalMinutes.SummaryGroup = "ghGrouping"
        Me.txtTotalTotalMinutes.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalTotalMinutes.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalTotalMinutes.Text = "TotalMinutes"
        Me.txtTotalTotalMinutes.Top = 0.03!
        Me.txtTotalTotalMinutes.Visible = False
        Me.txtTotalTotalMinutes.Width = 1.1875!
        '
        'ghSpacer
        '
        Me.ghSpacer.DataField = "Grouping"
        Me.ghSpacer.Height = 0.0!
        Me.ghSpacer.Name = "ghSpacer"
        '
        'gfSpacer
        '
        Me.gfSpacer.Height = 0.25!
        Me.gfSpacer.KeepTogether = True
        Me.gfSpacer.Name = "gfSpacer"
        '
        'rptBenchmarkDetail2
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ghSpacer)
        Me.Sections.Add(Me.ghGrouping)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.gfGrouping)
        Me.Sections.Add(Me.gfSpacer)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtItemDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingsPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingsDayRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrouping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTotalBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookingsPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBookingsDayRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalTotalMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ghGrouping As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfGrouping As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtGrouping As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblItem As DataDynamics.ActiveReports.Label
    Private WithEvents lblQuantity As DataDynamics.ActiveReports.Label
    Private WithEvents lblPercent As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents txtItemDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPercent As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBookingsPerDay As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBookingsDayRoom As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtUtilization As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalQuantity As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalTotalBookings As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalBookingsPerDay As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalBookingsDayRoom As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalUtilization As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents txtTotalMinutes As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalTotalMinutes As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghSpacer As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfSpacer As DataDynamics.ActiveReports.GroupFooter
End Class
