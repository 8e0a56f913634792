' Prints room-card pages for the booking data the report is bound to. The records are grouped from
' building down to booking date, and each detail row shows the times, group name and event name.
' Callers set the write-only display, font, colour and logo properties before the report runs.
' ReportStart reads those settings once to lay out the detail rows and load a logo. Then, for each
' record, FetchData sets the day markers, Detail_BeforePrint notes in intFooter whether a marker
' printed, and PageFooter_Format reads and clears intFooter to decide whether to show the legend.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Data.SqlClient

''' <summary>
''' Prints one card per room, grouped by building, RoomCards, room code, room and booking date.
''' gfRoom forces a new page after each room.
''' </summary>
Public Class rptRoomCards
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''''Use this to record when report has footer so I can add footer info
    Dim intFooter As Integer
    ''' <summary>
    ''' A field initializer, so it reads RoomTitleSingular when the report object is created; a
    ''' title of "Room" yields "Room Cards", and later changes to the setting are not picked up.
    ''' </summary>
    Dim strReportName As String = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Cards"
#Region " ActiveReports Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates every section and control, so the property setters below, which
    ''' write straight to those controls, work only after this constructor has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'ActiveReports overrides dispose to clean up the component list. Do not remove this method.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose, not during finalization; the base
        ' class is disposed in both cases.
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomCards))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.picLogoLeft = New DataDynamics.ActiveReports.Picture
        Me.picLogoRight = New DataDynamics.ActiveReports.Picture
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNextDay = New DataDynamics.ActiveReports.TextBox
        Me.txtStart = New DataDynamics.ActiveReports.TextBox
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtPrevDay = New DataDynamics.ActiveReports.TextBox
        Me.lblDash = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label
        Me.lblFooterLabel1 = New DataDynamics.ActiveReports.Label
        Me.ghBuildingDescription = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBuildingDescription = New DataDynamics.ActiveReports.GroupFooter
        Me.ghRoomCards = New DataDynamics.ActiveReports.GroupHeader
        Me.gfRoomCards = New DataDynamics.ActiveReports.GroupFooter
        Me.ghRoom = New DataDynamics.ActiveReports.GroupHeader
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox
        Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter
        Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
        Me.ghRoomCode = New DataDynamics.ActiveReports.GroupHeader
        Me.gfRoomCode = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogoLeft, Me.picLogoRight})
        Me.PageHeader.Height = 0.844!
        Me.PageHeader.Name = "PageHeader"
        '
        'picLogoLeft
        '
        Me.picLogoLeft.Height = 0.8333!
        Me.picLogoLeft.ImageData = Nothing
        Me.picLogoLeft.Left = 0.0625!
        Me.picLogoLeft.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoLeft.Name = "picLogoLeft"
        Me.picLogoLeft.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoLeft.Top = 0.0!
        Me.picLogoLeft.Visible = False
        Me.picLogoLeft.Width = 1.4688!
        '
        'picLogoRight
        '
        Me.picLogoRight.Height = 0.8333!
        Me.picLogoRight.ImageData = Nothing
        Me.picLogoRight.Left = 5.9375!
        Me.picLogoRight.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picLogoRight.Name = "picLogoRight"
        Me.picLogoRight.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.picLogoRight.Top = 0.0!
        Me.picLogoRight.Visible = False
        Me.picLogoRight.Width = 1.4688!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNextDay, Me.txtStart, Me.txtEnd, Me.txtGroupName, Me.txtEventName, Me.txtPrevDay, Me.lblDash})
        Me.Detail.Height = 0.6041667!
        Me.Detail.Name = "Detail"
        '
        'txtNextDay
        '
        Me.txtNextDay.CanShrink = True
        Me.txtNextDay.DataField = "EndTimeDisplay"
        Me.txtNextDay.Height = 0.25!
        Me.txtNextDay.Left = 2.125!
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
        Me.txtStart.Width = 0.875!
        '
        'txtEnd
        '
        Me.txtEnd.DataField = "TimeEnd"
        Me.txtEnd.Height = 0.25!
        Me.txtEnd.Left = 1.25!
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Style = "font-size: 14pt; text-align: right; ddo-char-set: 0"
        Me.txtEnd.Text = "EndTime"
        Me.txtEnd.Top = 0.0!
        Me.txtEnd.Width = 0.875!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.25!
        Me.txtGroupName.Left = 2.375!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 14pt; ddo-char-set: 0"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0!
        Me.txtGroupName.Width = 5.0625!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.25!
        Me.txtEventName.Left = 2.375!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 14pt; ddo-char-set: 0"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.25!
        Me.txtEventName.Width = 5.0625!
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
        Me.lblDash.Left = 1.0625!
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
        Me.ghRoomCards.CanShrink = True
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
        Me.ghRoom.Height = 1.489583!
        Me.ghRoom.KeepTogether = True
        Me.ghRoom.Name = "ghRoom"
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 0.4375!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 1.25!
        Me.txtReportComment.Width = 6.5!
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
        Me.txtLocation.Width = 7.375!
        '
        'gfRoom
        '
        Me.gfRoom.Height = 0.02083333!
        Me.gfRoom.Name = "gfRoom"
        Me.gfRoom.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'DateHeading
        '
        Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate})
        Me.DateHeading.DataField = "BookingDate"
        Me.DateHeading.Height = 0.34375!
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
        Me.txtBookingDate.Width = 7.5!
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
        'rptRoomCards
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: n" & _
                    "ormal; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).EndInit()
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
    ''' <summary>
    ''' A group breaks whenever its DataField value changes from one record to the next, so records
    ''' not ordered by building, RoomCards, Room, RoomDescription and BookingDate repeat group
    ''' headers and split room pages.
    ''' </summary>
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
    Friend WithEvents picLogoLeft As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogoRight As DataDynamics.ActiveReports.Picture
    Private WithEvents gfRoomCode As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCode As DataDynamics.ActiveReports.GroupHeader

#End Region

    ''' <summary>
    ''' The footer labels start hidden and are only ever switched on, never off again.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            'Display footer info if intFooter is more than 0
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            ' Clearing the flag after each footer makes the legend per page: if page one has a
            ' marker row and page two has none, only page one's footer shows the legend.
            intFooter = 0
        Catch ex As Exception
            ' The exception goes to ErrorHandler rather than out of the event, which the other
            ' handlers in this report also do.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Show* properties only change control visibility, and this handler reads those flags, so
    ''' they must be set before the report runs.
    ''' </summary>
    Private Sub rptRoomCards_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            'Match the time displays to the system settings
            txtStart.OutputFormat = TELLERAUser.FormatTime
            ' Both time boxes take the user's time format once, before any record is formatted, so
            ' every detail row uses the same format.
            txtEnd.OutputFormat = TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong

            ' With times hidden, group and event names move to the left edge of txtPrevDay (0) and
            ' grow by 2 inches. For example, Left 2.375 becomes 0 and Width 5.0625 becomes 7.0625,
            ' which still fits inside the 7.5 inch print width.
            If txtStart.Visible = False Then 'groups and event names start at same left field 
                txtGroupName.Left = txtPrevDay.Left
                txtEventName.Left = txtPrevDay.Left

                'widen the group name and event name if you widened the report items
                txtGroupName.Width += 2
                txtEventName.Width += 2
            End If

            ' Moves the event name up into the group name's row so no blank line is left above it.
            If txtGroupName.Visible = False Then 'event names start higher if no group name
                txtEventName.Top = txtGroupName.Top
            End If

            ' A DepartmentID of 0 means no logo is loaded, even when DisplayLogo is set.
            If blnDisplayLogo = True And DepartmentID <> 0 Then
                ' The Department object is constructed with TempConnection even when it is
                ' Nothing; only the Load call below branches on it.
                Dim objRecord As New Configuration.Department(TempConnection)
                ' Loads through TempConnection when one was supplied; otherwise Load is called
                ' without a connection.
                If TempConnection Is Nothing Then
                    objRecord.Load(DepartmentID)
                Else
                    objRecord.Load(DepartmentID, TempConnection)
                End If

                ' A missing or zero-length stored file leaves both logos hidden.
                If objRecord.StoredFile IsNot Nothing AndAlso objRecord.StoredFile.Length > 0 Then
                    ' Only one picture is ever made visible. The right logo sits at 5.9375 inches
                    ' with width 1.4688, so its right edge is at 7.4063, inside the 7.5 inch print
                    ' width.
                    If blnLogoAlignRight = False Then
                        ' Visible is set only after the image loads, so bytes that
                        ' Image.FromStream cannot read throw into the Catch and leave the logo
                        ' hidden.
                        picLogoLeft.Image = Image.FromStream(New System.IO.MemoryStream(objRecord.StoredFile))
                        picLogoLeft.Visible = True
                    Else
                        picLogoRight.Image = Image.FromStream(New System.IO.MemoryStream(objRecord.StoredFile))
                        picLogoRight.Visible = True
                    End If
                End If


            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The bookmark uses the formatted text, so it follows the FormatDateLong output format set in
    ''' ReportStart.
    ''' </summary>
    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateHeading.Format
        Try
            'Bookmark the date so we can direct the user to the correct day
            DateHeading.AddBookmark(txtBookingDate.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets a fixed value rather than a data field, so every room header shows the same comment.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' Value is set rather than DataField, so the text does not depend on any record.
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Built once when the report is constructed, from the room title setting at that time.
    ''' </summary>
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Hides only the large room title in the room header; grouping and page breaks per room still
    ''' happen.
    ''' </summary>
    Public WriteOnly Property ShowRoom() As Boolean
        Set(ByVal Value As Boolean)
            txtLocation.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Hides the date text, but the date header section keeps its height and still adds its
    ''' bookmark.
    ''' </summary>
    Public WriteOnly Property ShowDate() As Boolean
        Set(ByVal Value As Boolean)
            txtBookingDate.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' When false, ReportStart also moves the event name up into the group name's row.
    ''' </summary>
    Public WriteOnly Property ShowGroup() As Boolean
        Set(ByVal Value As Boolean)
            txtGroupName.Visible = Value
        End Set
    End Property

    Public WriteOnly Property ShowEventName() As Boolean
        Set(ByVal Value As Boolean)
            txtEventName.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' ReportStart, Detail_Format and FetchData all test txtStart.Visible, so this one setting also
    ''' shifts the names left, hides the dash and hides both day markers.
    ''' </summary>
    Public WriteOnly Property ShowTimes() As Boolean
        Set(ByVal Value As Boolean)
            txtStart.Visible = Value
            txtEnd.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' The font and colour setters below write directly to single controls and have no effect on
    ''' layout logic in ReportStart.
    ''' </summary>
    Public WriteOnly Property RoomFont() As Font
        Set(ByVal Value As Font)
            txtLocation.Font = Value
        End Set
    End Property

    Public WriteOnly Property RoomForeColor() As Color
        Set(ByVal Value As Color)
            txtLocation.ForeColor = Value
        End Set
    End Property

    Public WriteOnly Property DateFont() As Font
        Set(ByVal Value As Font)
            txtBookingDate.Font = Value
        End Set
    End Property

    Public WriteOnly Property DateForeColor() As Color
        Set(ByVal Value As Color)
            txtBookingDate.ForeColor = Value
        End Set
    End Property

    Public WriteOnly Property GroupFont() As Font
        Set(ByVal Value As Font)
            txtGroupName.Font = Value
        End Set
    End Property

    Public WriteOnly Property GroupForeColor() As Color
        Set(ByVal Value As Color)
            txtGroupName.ForeColor = Value
        End Set
    End Property

    Public WriteOnly Property EventNameFont() As Font
        Set(ByVal Value As Font)
            txtEventName.Font = Value
        End Set
    End Property

    Public WriteOnly Property EventNameForeColor() As Color
        Set(ByVal Value As Color)
            txtEventName.ForeColor = Value
        End Set
    End Property

    ''' <summary>
    ''' The previous-day and next-day markers are left out here because their glyphs come from the
    ''' Marlett symbol font, and a text font would change them.
    ''' </summary>
    Public WriteOnly Property TimesFont() As Font
        Set(ByVal Value As Font)
            txtStart.Font = Value
            txtEnd.Font = Value
            lblDash.Font = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike TimesFont, this also colours the markers, since colour does not change the glyph.
    ''' </summary>
    Public WriteOnly Property TimesForeColor() As Color
        Set(ByVal Value As Color)
            txtStart.ForeColor = Value
            txtEnd.ForeColor = Value
            lblDash.ForeColor = Value
            txtPrevDay.ForeColor = Value
            txtNextDay.ForeColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False, which places the logo on the left.
    ''' </summary>
    Private blnLogoAlignRight As Boolean

    Public WriteOnly Property LogoAlignRight() As Boolean
        Set(ByVal Value As Boolean)
            blnLogoAlignRight = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False, so no department record is loaded unless this is set to True before the
    ''' report runs.
    ''' </summary>
    Private blnDisplayLogo As Boolean
    Public WriteOnly Property DisplayLogo() As Boolean
        Set(ByVal Value As Boolean)
            blnDisplayLogo = Value
        End Set
    End Property

    Private _DepartmentID As Integer
    ''' <summary>
    ''' Defaults to 0, which on its own stops ReportStart from loading a logo.
    ''' </summary>
    Public Property DepartmentID() As Integer
        Get
            Return (_DepartmentID)
        End Get
        Set(ByVal Value As Integer)
            _DepartmentID = Value
        End Set
    End Property

    Private _TempConnection As SqlConnection
    ''' <summary>
    ''' Defaults to Nothing, in which case ReportStart loads the department without a connection
    ''' argument.
    ''' </summary>
    Public Property TempConnection() As SqlConnection
        Get
            Return (_TempConnection)
        End Get
        Set(ByVal Value As SqlConnection)
            _TempConnection = Value
        End Set
    End Property

    ''' <summary>
    ''' FetchData has already set the marker visibility for this record, and BeforePrint runs once
    ''' the row is placed on a page, so the flag belongs to the page the row prints on.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    ''' <summary>
    ''' The dash shows only when times are visible and both start and end text are non-empty, so a
    ''' booking missing either time shows no dangling dash.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' With start "9:00" and end empty, the dash is hidden; with both filled in, it shows
            ' between them.
            If txtStart.Visible = True Then
                If txtStart.Text = String.Empty OrElse txtEnd.Text = String.Empty Then
                    lblDash.Visible = False
                Else
                    lblDash.Visible = True
                End If
            Else
                lblDash.Visible = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region "Fetch Data"

    ''' <summary>
    ''' Runs once per fetched record and sets the previous-day and next-day markers from that
    ''' record's StartTimeDisplay and EndTimeDisplay fields. A null field hides its marker.
    ''' </summary>
    Private Sub rptRoomCards_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' The markers sit beside the times, so they stay hidden whenever the times are hidden,
            ' whatever the data holds.
            If txtStart.Visible = True Then
                ' Only whether the field is null matters here, not what it contains. A null
                ' StartTimeDisplay with a non-null EndTimeDisplay shows just the next-day marker.
                If IsNull(Me.Fields("StartTimeDisplay").Value) Then
                    txtPrevDay.Visible = False
                Else
                    txtPrevDay.Visible = True
                End If

                If IsNull(Me.Fields("EndTimeDisplay").Value) Then
                    txtNextDay.Visible = False
                Else
                    txtNextDay.Visible = True
                End If
            Else
                ' These run for every record when times are hidden, so markers left visible by
                ' earlier data can never reappear.
                txtPrevDay.Visible = False
                txtNextDay.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
