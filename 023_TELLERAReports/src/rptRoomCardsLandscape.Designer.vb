Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptRoomCardsLandscape
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As New System.Resources.ResourceManager(GetType(rptRoomCardsLandscape))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.picLogoRight = New DataDynamics.ActiveReports.Picture()
        Me.picLogoLeft = New DataDynamics.ActiveReports.Picture()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox()
        Me.txtStart = New DataDynamics.ActiveReports.TextBox()
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox()
        Me.lblDash = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label()
        Me.lblFooterLabel1 = New DataDynamics.ActiveReports.Label()
        Me.ghBuildingDescription = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBuildingDescription = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghRoomCards = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomCards = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghRoom = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox()
        Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter()
        Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghRoomCode = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomCode = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.CanShrink = True
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogoRight, Me.picLogoLeft})
        Me.PageHeader.Height = 0.844!
        Me.PageHeader.Name = "PageHeader"
        '
        'picLogoRight
        '
        Me.picLogoRight.Height = 0.8333!
        Me.picLogoRight.ImageData = Nothing
        Me.picLogoRight.Left = 8.4375!
        Me.picLogoRight.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoRight.Name = "picLogoRight"
        Me.picLogoRight.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoRight.Top = 0!
        Me.picLogoRight.Visible = False
        Me.picLogoRight.Width = 1.4688!
        '
        'picLogoLeft
        '
        Me.picLogoLeft.Height = 0.8333!
        Me.picLogoLeft.ImageData = Nothing
        Me.picLogoLeft.Left = 0.0625!
        Me.picLogoLeft.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoLeft.Name = "picLogoLeft"
        Me.picLogoLeft.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoLeft.Top = 0!
        Me.picLogoLeft.Visible = False
        Me.picLogoLeft.Width = 1.4688!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtStart, Me.txtEnd, Me.txtGroupName, Me.txtEventName, Me.txtPrevDay, Me.lblDash})
        Me.Detail.Height = 0.34375!
        Me.Detail.Name = "Detail"
        '
        'txtNextDay
        '
        Me.txtNextDay.CanShrink = True
        Me.txtNextDay.DataField = "EndTimeDisplay"
        Me.txtNextDay.Height = 0.25!
        Me.txtNextDay.Left = 2.25!
        Me.txtNextDay.Name = "txtNextDay"
        Me.txtNextDay.Style = "font-family: Marlett; font-size: 14pt; vertical-align: middle"
        Me.txtNextDay.Text = "4"
        Me.txtNextDay.Top = 0.0!
        Me.txtNextDay.Width = 0.1875!
        '
        'txtStart
        '
        Me.txtStart.DataField = "TimeStart"
        Me.txtStart.Height = 0.25!
        Me.txtStart.Left = 0.1875!
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Style = "font-size: 14pt; text-align: right; ddo-char-set: 0"
        Me.txtStart.Text = "StartTime"
        Me.txtStart.Top = 0.0!
        Me.txtStart.Width = 0.9375!
        '
        'txtEnd
        '
        Me.txtEnd.DataField = "TimeEnd"
        Me.txtEnd.Height = 0.25!
        Me.txtEnd.Left = 1.3125!
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Style = "font-size: 14pt; text-align: right; ddo-char-set: 0"
        Me.txtEnd.Text = "EndTime"
        Me.txtEnd.Top = 0.0!
        Me.txtEnd.Width = 0.9375!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.25!
        Me.txtGroupName.Left = 2.5625!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 14pt; ddo-char-set: 0"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0!
        Me.txtGroupName.Width = 3.197917!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.25!
        Me.txtEventName.Left = 5.8125!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 14pt; ddo-char-set: 0"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.0!
        Me.txtEventName.Width = 4.1875!
        '
        'txtPrevDay
        '
        Me.txtPrevDay.CanShrink = True
        Me.txtPrevDay.DataField = "StartTimeDisplay"
        Me.txtPrevDay.Height = 0.25!
        Me.txtPrevDay.Left = 0.0!
        Me.txtPrevDay.Name = "txtPrevDay"
        Me.txtPrevDay.Style = "font-family: Marlett; font-size: 14pt; text-align: right; vertical-align: middle"
        Me.txtPrevDay.Text = "3"
        Me.txtPrevDay.Top = 0.0!
        Me.txtPrevDay.Width = 0.1875!
        '
        'lblDash
        '
        Me.lblDash.CanShrink = True
        Me.lblDash.Height = 0.25!
        Me.lblDash.Left = 1.125!
        Me.lblDash.Name = "lblDash"
        Me.lblDash.Style = "font-size: 14pt; text-align: center; vertical-align: middle"
        Me.lblDash.Text = "-"
        Me.lblDash.Top = 0.0!
        Me.lblDash.Width = 0.1875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblFooterLabel2, Me.lblFooterLabel1})
        Me.PageFooter.Height = 0.3125!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Height = 0.1875!
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Left = 0.3333333!
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Style = "font-size: 8pt; font-style: italic"
        Me.lblFooterLabel2.Text = "Indicates event starts on previous day or ends on next day"
        Me.lblFooterLabel2.Top = 0.0!
        Me.lblFooterLabel2.Visible = False
        Me.lblFooterLabel2.Width = 4.125!
        '
        'lblFooterLabel1
        '
        Me.lblFooterLabel1.Height = 0.1875!
        Me.lblFooterLabel1.HyperLink = Nothing
        Me.lblFooterLabel1.Left = 0.0!
        Me.lblFooterLabel1.Name = "lblFooterLabel1"
        Me.lblFooterLabel1.Style = "font-family: Marlett; font-size: 8pt"
        Me.lblFooterLabel1.Text = "34"
        Me.lblFooterLabel1.Top = 0.0!
        Me.lblFooterLabel1.Visible = False
        Me.lblFooterLabel1.Width = 0.3125!
        '
        'ghBuildingDescription
        '
        Me.ghBuildingDescription.CanShrink = True
        Me.ghBuildingDescription.DataField = "BuildingDescription"
        Me.ghBuildingDescription.Height = 0.0!
        Me.ghBuildingDescription.Name = "ghBuildingDescription"
        '
        'gfBuildingDescription
        '
        Me.gfBuildingDescription.Height = 0.0!
        Me.gfBuildingDescription.Name = "gfBuildingDescription"
        '
        'ghRoomCards
        '
        Me.ghRoomCards.DataField = "RoomCards"
        Me.ghRoomCards.Height = 0.0!
        Me.ghRoomCards.Name = "ghRoomCards"
        '
        'gfRoomCards
        '
        Me.gfRoomCards.Height = 0.0!
        Me.gfRoomCards.Name = "gfRoomCards"
        '
        'ghRoom
        '
        Me.ghRoom.CanShrink = True
        Me.ghRoom.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReportComment, Me.txtLocation})
        Me.ghRoom.DataField = "RoomDescription"
        Me.ghRoom.Height = 1.5!
        Me.ghRoom.KeepTogether = True
        Me.ghRoom.Name = "ghRoom"
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 0.5!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 1.25!
        Me.txtReportComment.Width = 9.0!
        '
        'txtLocation
        '
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.Height = 0.4375!
        Me.txtLocation.Left = 0.0!
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Style = "font-size: 26pt; font-weight: bold; text-align: center"
        Me.txtLocation.Text = "RoomDescription"
        Me.txtLocation.Top = 0.75!
        Me.txtLocation.Width = 10.0!
        '
        'gfRoom
        '
        Me.gfRoom.Height = 0.02083333!
        Me.gfRoom.Name = "gfRoom"
        Me.gfRoom.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'DateHeading
        '
        Me.DateHeading.CanShrink = True
        Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.DateHeading.DataField = "BookingDate"
        Me.DateHeading.Height = 0.3534722!
        Me.DateHeading.Name = "DateHeading"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.CanShrink = True
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.Height = 0.25!
        Me.txtBookingDate.Left = 0.0!
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.Style = "font-size: 16pt; font-weight: bold; text-align: center"
        Me.txtBookingDate.Text = "BookingDate"
        Me.txtBookingDate.Top = 0.0!
        Me.txtBookingDate.Width = 10.0!
        '
        'gfDate
        '
        Me.gfDate.Height = 0.04166667!
        Me.gfDate.Name = "gfDate"
        '
        'ghRoomCode
        '
        Me.ghRoomCode.DataField = "Room"
        Me.ghRoomCode.Height = 0.0!
        Me.ghRoomCode.Name = "ghRoomCode"
        '
        'gfRoomCode
        '
        Me.gfRoomCode.Height = 0.0!
        Me.gfRoomCode.Name = "gfRoomCode"
        '
        'rptRoomCardsLandscape
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuildingDescription)
        Me.Sections.Add(Me.ghRoomCards)
        Me.Sections.Add(Me.ghRoomCode)
        Me.Sections.Add(Me.ghRoom)
        Me.Sections.Add(Me.DateHeading)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.gfRoom)
        Me.Sections.Add(Me.gfRoomCode)
        Me.Sections.Add(Me.gfRoomCards)
        Me.Sections.Add(Me.gfBuildingDescription)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNextDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrevDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooterLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghBuildingDescription As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuildingDescription As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCards As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoomCards As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoom As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoom As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtNextDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrevDay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDash As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterLabel1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogoRight As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogoLeft As DataDynamics.ActiveReports.Picture
    Private WithEvents gfRoomCode As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCode As DataDynamics.ActiveReports.GroupHeader
End Class
