<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCourseConflictEvents
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptCourseConflictEvents))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.ghConflict = New DataDynamics.ActiveReports.GroupHeader
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblCourse = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.gfConflict = New DataDynamics.ActiveReports.GroupFooter
        Me.lblContact = New DataDynamics.ActiveReports.Label
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.txtTimeBookingStart, Me.txtTimeBookingEnd, Me.txtGroupName, Me.txtEventName, Me.txtRoomDescription, Me.txtBookingID, Me.txtContact})
        Me.Detail1.Height = 0.2295!
        Me.Detail1.Name = "Detail1"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.Height = 0.1875!
        Me.txtBookingDate.Left = 4.815001!
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.Style = "color: Red; font-size: 8pt; font-style: italic; text-align: right"
        Me.txtBookingDate.Text = "BookingDate"
        Me.txtBookingDate.Top = 0!
        Me.txtBookingDate.Width = 0.8420005!
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.1875!
        Me.txtTimeBookingStart.Left = 5.697001!
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.Style = "color: Red; font-size: 8pt; font-style: italic; text-align: right"
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        Me.txtTimeBookingStart.Top = 0!
        Me.txtTimeBookingStart.Width = 0.6125011!
        '
        'txtTimeBookingEnd
        '
        Me.txtTimeBookingEnd.DataField = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Height = 0.1875!
        Me.txtTimeBookingEnd.Left = 6.35!
        Me.txtTimeBookingEnd.Name = "txtTimeBookingEnd"
        Me.txtTimeBookingEnd.Style = "color: Red; font-size: 8pt; font-style: italic; text-align: right"
        Me.txtTimeBookingEnd.Text = "TimeBookingEnd"
        Me.txtTimeBookingEnd.Top = 0!
        Me.txtTimeBookingEnd.Width = 0.6125011!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 0.9770001!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "color: Black; font-size: 8pt; font-style: normal"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.281!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.1875!
        Me.txtEventName.Left = 3.36!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "color: Black; font-size: 8pt; font-style: normal"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0!
        Me.txtEventName.Width = 1.415!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 7.011!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "color: Red; font-size: 8pt; font-style: italic"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0!
        Me.txtRoomDescription.Width = 1.187!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.1875!
        Me.txtBookingID.Left = 8.251!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "color: Black; font-size: 8pt; font-style: normal; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0!
        Me.txtBookingID.Width = 0.6960001!
        '
        'ghConflict
        '
        Me.ghConflict.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label7, Me.Label5, Me.lblCourse, Me.Label1, Me.lblGroup, Me.Label2, Me.Label3, Me.Label4, Me.lblContact, Me.Line5})
        Me.ghConflict.Height = 0.19825!
        Me.ghConflict.Name = "ghConflict"
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.697001!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Start"
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.6125011!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 6.35!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "End"
        Me.Label5.Top = 0!
        Me.Label5.Width = 0.6125011!
        '
        'lblCourse
        '
        Me.lblCourse.Height = 0.1875!
        Me.lblCourse.HyperLink = Nothing
        Me.lblCourse.Left = 0!
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCourse.Text = "Event Conflicts:"
        Me.lblCourse.Top = 0!
        Me.lblCourse.Width = 0.937!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.815001!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "Date"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.842!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.9770001!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0!
        Me.lblGroup.Width = 1.281!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 3.36!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold"
        Me.Label2.Text = "Event"
        Me.Label2.Top = 0!
        Me.Label2.Width = 1.415!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 7.011!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold"
        Me.Label3.Text = "Location"
        Me.Label3.Top = 0!
        Me.Label3.Width = 1.187!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 8.251!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Book ID"
        Me.Label4.Top = 0!
        Me.Label4.Width = 0.6960001!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.1875!
        Me.Line5.Width = 9.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 9.0!
        Me.Line5.Y1 = 0.1875!
        Me.Line5.Y2 = 0.1875!
        '
        'gfConflict
        '
        Me.gfConflict.Height = 0!
        Me.gfConflict.Name = "gfConflict"
        '
        'lblContact
        '
        Me.lblContact.Height = 0.1875!
        Me.lblContact.HyperLink = Nothing
        Me.lblContact.Left = 2.298!
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Style = "font-size: 8pt; font-weight: bold"
        Me.lblContact.Text = "Contact"
        Me.lblContact.Top = 0!
        Me.lblContact.Width = 1.027!
        '
        'txtContact
        '
        Me.txtContact.DataField = "Contact"
        Me.txtContact.Height = 0.1875!
        Me.txtContact.Left = 2.298!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Style = "color: Black; font-size: 8pt; font-style: normal"
        Me.txtContact.Text = "Contact"
        Me.txtContact.Top = 0!
        Me.txtContact.Width = 1.027!
        '
        'rptCourseConflictEvents
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.0!
        Me.Sections.Add(Me.ghConflict)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.gfConflict)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
                    "nt-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ghConflict As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfConflict As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents lblCourse As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBookingEnd As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblContact As DataDynamics.ActiveReports.Label

End Class
