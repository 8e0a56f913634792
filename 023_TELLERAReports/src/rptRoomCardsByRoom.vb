' Prints room cards from a data source with the columns BuildingDescription, Room,
' RoomDescription, RoomCards, BookingDate and BookingID, each one a nested group section, with up
' to three configurable lines per card in the detail band. Callers set the write-only properties
' before running the report. Most of them write straight onto controls. Landscape, the logo flags,
' DepartmentID, TempConnection and the two margins are only stored, and ReportStart applies them.
' ReportStart widens the layout for landscape, loads the department's stored file as a left or
' right logo, and then sizes the margin headers. The date and room header Format handlers add
' bookmarks as those sections print.
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports DataDynamics.ActiveReports.Document
Imports System.IO

''' <summary>
''' Room cards grouped by building, room code, room, card group, booking date and booking; a page
''' break follows each room code group.
''' </summary>
Public Class rptRoomCardsByRoom
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Built once from the configured room title, e.g. a title of "Room" gives "Room Cards".
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Cards"
    ''' <summary>
    ''' Stored here and applied only in ReportStart, where it widens every full-width control and
    ''' the print width from 7.5 to 10.
    ''' </summary>
    Private blnLandscape As Boolean
    ''' <summary>
    ''' Chooses which picture box gets the logo: False uses picLogoLeft and True uses picLogoRight.
    ''' </summary>
    Private blnLogoAlignRight As Boolean
    ''' <summary>
    ''' When False, no department is loaded and both picture boxes stay hidden.
    ''' </summary>
    Private blnDisplayLogo As Boolean
    ''' <summary>
    ''' Left at its default of 0 if never set, which matches the zero height the designer gives
    ''' ghRoomCode.
    ''' </summary>
    Private sngHeaderTopMargin As Single
    ''' <summary>
    ''' Also 0 by default, so ghBodyMargin adds no gap unless BodyTopMargin is set.
    ''' </summary>
    Private sngBodyTopMargin As Single
    ''' <summary>
    ''' The controls that the setters below write to are created in InitializeComponent, so those
    ''' setters only work after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Fixed when the instance is created, so a later change to the room title setting does not
    ''' change the name of an existing report.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    ''' <summary>
    ''' The comment box sits in the date header, which repeats on each page, so the text prints
    ''' under every date heading rather than once.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' Read only in ReportStart, so set it before the report runs.
    ''' </summary>
    Public WriteOnly Property Landscape() As Boolean
        Set(ByVal Value As Boolean)
            blnLandscape = Value
        End Set
    End Property
    ''' <summary>
    ''' Becomes the height of the room code header, which opens every page because each room code
    ''' group ends with a page break.
    ''' </summary>
    Public WriteOnly Property HeaderTopMargin() As Single
        Set(ByVal Value As Single)
            sngHeaderTopMargin = Value
        End Set
    End Property
    ''' <summary>
    ''' Becomes the height of the spacer header just above the card fields; that header cannot grow,
    ''' so the gap is exact.
    ''' </summary>
    Public WriteOnly Property BodyTopMargin() As Single
        Set(ByVal Value As Single)
            sngBodyTopMargin = Value
        End Set
    End Property
    ''' <summary>
    ''' The room line is hidden by default and shows only when this is set to True.
    ''' </summary>
    Public WriteOnly Property ShowRoom() As Boolean
        Set(ByVal Value As Boolean)
            txtRoomDescription.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' The date line is hidden by default and shows only when this is set to True.
    ''' </summary>
    Public WriteOnly Property ShowDate() As Boolean
        Set(ByVal Value As Boolean)
            txtDate.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' The font and colour setters only style the control; they do not change its visibility or
    ''' width.
    ''' </summary>
    Public WriteOnly Property RoomFont() As Font
        Set(ByVal Value As Font)
            txtRoomDescription.Font = Value
        End Set
    End Property
    Public WriteOnly Property RoomForeColor() As Color
        Set(ByVal Value As Color)
            txtRoomDescription.ForeColor = Value
        End Set
    End Property
    Public WriteOnly Property DateFont() As Font
        Set(ByVal Value As Font)
            txtDate.Font = Value
        End Set
    End Property
    Public WriteOnly Property DateForeColor() As Color
        Set(ByVal Value As Color)
            txtDate.ForeColor = Value
        End Set
    End Property
    ''' <summary>
    ''' The three field lines have no Visible setting in the designer, so unlike the room and date
    ''' lines they show unless these setters hide them.
    ''' </summary>
    Public WriteOnly Property ShowField1() As Boolean
        Set(ByVal Value As Boolean)
            txtField1.Visible = Value
        End Set
    End Property
    Public WriteOnly Property ShowField2() As Boolean
        Set(ByVal Value As Boolean)
            txtField2.Visible = Value
        End Set
    End Property
    Public WriteOnly Property ShowField3() As Boolean
        Set(ByVal Value As Boolean)
            txtField3.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' Must name a column of the report's data source.
    ''' </summary>
    Public WriteOnly Property Field1DataField() As String
        Set(ByVal Value As String)
            ' The three field boxes are stacked at tops 0, 0.1875 and 0.375, each 0.1875 high,
            ' which fills the 0.5625 height of Detail exactly.
            txtField1.DataField = Value
        End Set
    End Property
    Public WriteOnly Property Field1Font() As Font
        Set(ByVal Value As Font)
            txtField1.Font = Value
        End Set
    End Property
    Public WriteOnly Property Field1ForeColor() As Color
        Set(ByVal Value As Color)
            txtField1.ForeColor = Value
        End Set
    End Property
    Public WriteOnly Property Field2DataField() As String
        Set(ByVal Value As String)
            txtField2.DataField = Value
        End Set
    End Property
    Public WriteOnly Property Field2Font() As Font
        Set(ByVal Value As Font)
            txtField2.Font = Value
        End Set
    End Property
    Public WriteOnly Property Field2ForeColor() As Color
        Set(ByVal Value As Color)
            txtField2.ForeColor = Value
        End Set
    End Property
    Public WriteOnly Property Field3DataField() As String
        Set(ByVal Value As String)
            txtField3.DataField = Value
        End Set
    End Property
    Public WriteOnly Property Field3Font() As Font
        Set(ByVal Value As Font)
            txtField3.Font = Value
        End Set
    End Property
    Public WriteOnly Property Field3ForeColor() As Color
        Set(ByVal Value As Color)
            txtField3.ForeColor = Value
        End Set
    End Property
    ''' <summary>
    ''' Has an effect only when DisplayLogo is True, DepartmentID is not zero and the department has
    ''' a non-empty stored file.
    ''' </summary>
    Public WriteOnly Property LogoAlignRight() As Boolean
        Set(ByVal Value As Boolean)
            blnLogoAlignRight = Value
        End Set
    End Property
    Public WriteOnly Property DisplayLogo() As Boolean
        Set(ByVal Value As Boolean)
            blnDisplayLogo = Value
        End Set
    End Property
    ''' <summary>
    ''' Zero means no logo is looked up.
    ''' </summary>
    Public Property DepartmentID As Integer
    ''' <summary>
    ''' Optional; when Nothing the department loads without a given connection.
    ''' </summary>
    Public Property TempConnection As SqlClient.SqlConnection
#Region "Event Procedures"
    Private Sub rptRoomCardsByRoom_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart

        Try
            ' Set before any section formats, so every date heading uses the current user's long
            ' date format.
            txtDate.OutputFormat = TELLERAUser.FormatDateLong
            If blnLandscape Then
                ' Keeps the same 1 inch of spare width as portrait: portrait has 7.5 of 8.5,
                ' landscape has 10 of 11.
                Me.PrintWidth = 10
                txtRoomDescription.Width = 10
                txtDate.Width = 10
                txtField1.Width = 10
                txtField2.Width = 10
                txtField3.Width = 10
                txtReportComment.Width = 10
                With picLogoRight
                    ' Keeps the right logo on the right edge as the print width grows by 2.5:
                    ' 5.9375 + 2.5 = 8.4375, and adding its 1.4688 width ends at 9.9063, within
                    ' 10.
                    .Left = .Left + 2.5
                End With
                ' The paper stays 8.5 by 11 from the designer; landscape turns it so the 10 inch
                ' print width fits within the 11 inch side.
                Me.PageSettings.Orientation = PageOrientation.Landscape
            End If
            ' If there is no department or no stored file, both logos stay hidden, as the designer
            ' leaves them.
            If blnDisplayLogo Then
                If Me.DepartmentID <> 0 Then
                    ' The connection is passed to the constructor even when it is Nothing; only
                    ' the Load overload depends on whether a connection was given.
                    Dim objDepartment As New TELLERA.Configuration.Department(Me.TempConnection)
                    If Me.TempConnection Is Nothing Then
                        objDepartment.Load(Me.DepartmentID)
                    Else
                        objDepartment.Load(Me.DepartmentID, Me.TempConnection)
                    End If
                    ' AndAlso stops Length from being read on Nothing, and an empty array counts
                    ' as no logo.
                    If Not objDepartment.StoredFile Is Nothing AndAlso objDepartment.StoredFile.Length > 0 Then
                        If Not blnLogoAlignRight Then
                            ' The stream is left open because Image.FromStream needs it for as
                            ' long as the image is used.
                            picLogoLeft.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(objDepartment.StoredFile))
                            picLogoLeft.Visible = True
                        Else
                            picLogoRight.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(objDepartment.StoredFile))
                            picLogoRight.Visible = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' The exception is handled here and not rethrown, so the report still renders, without
            ' the remaining layout changes from the Try block.
            Functions.ErrorHandler(ex)
        Finally
            ' These margin settings run even when a step above fails.
            Me.ghRoomCode.Height = sngHeaderTopMargin
            Me.ghBodyMargin.Height = sngBodyTopMargin
        End Try
    End Sub

    ''' <summary>
    ''' Also runs on pages where the date header repeats, so the same date can be bookmarked more
    ''' than once.
    ''' </summary>
    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As EventArgs) Handles DateHeading.Format

        Try
            'Add a bookmark for each new date
            DateHeading.AddBookmark(txtDate.Text)
        Catch ex As Exception
            ' A failure to bookmark is handled here, so the date header and its page still render.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Also runs on pages where the room header repeats, so the same room can be bookmarked more
    ''' than once.
    ''' </summary>
    Private Sub ghRoom_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghRoom.Format

        Try
            'Add a bookmark for each new room
            ghRoom.AddBookmark(txtRoomDescription.Text)
        Catch ex As Exception
            ' As for dates, a bookmark failure does not stop the room header from printing.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class

#Region " ActiveReports Designer generated code "
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptRoomCardsByRoom


    'NOTE: The following procedure is required by the Microsoft ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomCardsByRoom))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtField1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField3 = New DataDynamics.ActiveReports.TextBox()
        Me.ghBuildingDescription = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBuildingDescription = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghRoom = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghRoomCards = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomCards = New DataDynamics.ActiveReports.GroupFooter()
        Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghBodyMargin = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBodyMargin = New DataDynamics.ActiveReports.GroupFooter()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.picLogoLeft = New DataDynamics.ActiveReports.Picture()
        Me.picLogoRight = New DataDynamics.ActiveReports.Picture()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ghRoomCode = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfRoomCode = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtField3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField1, Me.txtField2, Me.txtField3})
        Me.Detail.Height = 0.5625!
        Me.Detail.Name = "Detail"
        '
        'txtField1
        '
        Me.txtField1.CanShrink = True
        Me.txtField1.Height = 0.1875!
        Me.txtField1.Left = 0.0!
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Style = "font-size: 8pt; text-align: center"
        Me.txtField1.Text = "Field1"
        Me.txtField1.Top = 0.0!
        Me.txtField1.Width = 7.5!
        '
        'txtField2
        '
        Me.txtField2.CanShrink = True
        Me.txtField2.Height = 0.1875!
        Me.txtField2.Left = 0.0!
        Me.txtField2.Name = "txtField2"
        Me.txtField2.Style = "font-size: 8pt; text-align: center"
        Me.txtField2.Text = "Field2"
        Me.txtField2.Top = 0.1875!
        Me.txtField2.Width = 7.5!
        '
        'txtField3
        '
        Me.txtField3.CanShrink = True
        Me.txtField3.Height = 0.1875!
        Me.txtField3.Left = 0.0!
        Me.txtField3.Name = "txtField3"
        Me.txtField3.Style = "font-size: 8pt; text-align: center"
        Me.txtField3.Text = "Field3"
        Me.txtField3.Top = 0.375!
        Me.txtField3.Width = 7.5!
        '
        'ghBuildingDescription
        '
        Me.ghBuildingDescription.CanGrow = False
        Me.ghBuildingDescription.DataField = "BuildingDescription"
        Me.ghBuildingDescription.Height = 0.0!
        Me.ghBuildingDescription.Name = "ghBuildingDescription"
        '
        'gfBuildingDescription
        '
        Me.gfBuildingDescription.CanShrink = True
        Me.gfBuildingDescription.Height = 0.0!
        Me.gfBuildingDescription.Name = "gfBuildingDescription"
        '
        'ghRoom
        '
        Me.ghRoom.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomDescription})
        Me.ghRoom.DataField = "RoomDescription"
        Me.ghRoom.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghRoom.Height = 0.1875!
        Me.ghRoom.Name = "ghRoom"
        Me.ghRoom.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.CanShrink = True
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 0.0!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt; text-align: center"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0.0!
        Me.txtRoomDescription.Visible = False
        Me.txtRoomDescription.Width = 7.5!
        '
        'gfRoom
        '
        Me.gfRoom.CanShrink = True
        Me.gfRoom.Height = 0.0!
        Me.gfRoom.Name = "gfRoom"
        '
        'ghRoomCards
        '
        Me.ghRoomCards.DataField = "RoomCards"
        Me.ghRoomCards.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghRoomCards.Height = 0.0!
        Me.ghRoomCards.Name = "ghRoomCards"
        '
        'gfRoomCards
        '
        Me.gfRoomCards.Height = 0.0!
        Me.gfRoomCards.Name = "gfRoomCards"
        '
        'DateHeading
        '
        Me.DateHeading.CanShrink = True
        Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtReportComment})
        Me.DateHeading.DataField = "BookingDate"
        Me.DateHeading.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.DateHeading.Height = 0.50025!
        Me.DateHeading.Name = "DateHeading"
        Me.DateHeading.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtDate
        '
        Me.txtDate.CanShrink = True
        Me.txtDate.DataField = "BookingDate"
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 0.0!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; text-align: center"
        Me.txtDate.Text = "BookingDate"
        Me.txtDate.Top = 0.0!
        Me.txtDate.Visible = False
        Me.txtDate.Width = 7.5!
        '
        'txtReportComment
        '
        Me.txtReportComment.CanShrink = True
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 0.0!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.277!
        Me.txtReportComment.Width = 7.5!
        '
        'gfDate
        '
        Me.gfDate.CanShrink = True
        Me.gfDate.Height = 0.0!
        Me.gfDate.Name = "gfDate"
        '
        'ghBookingID
        '
        Me.ghBookingID.CanShrink = True
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingID.Height = 0.0!
        Me.ghBookingID.Name = "ghBookingID"
        '
        'gfBookingID
        '
        Me.gfBookingID.CanShrink = True
        Me.gfBookingID.Height = 0.0!
        Me.gfBookingID.Name = "gfBookingID"
        '
        'ghBodyMargin
        '
        Me.ghBodyMargin.CanGrow = False
        Me.ghBodyMargin.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBodyMargin.Height = 0.0!
        Me.ghBodyMargin.Name = "ghBodyMargin"
        '
        'gfBodyMargin
        '
        Me.gfBodyMargin.CanShrink = True
        Me.gfBodyMargin.Height = 0.0!
        Me.gfBodyMargin.Name = "gfBodyMargin"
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
        'PageFooter
        '
        Me.PageFooter.CanShrink = True
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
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
        Me.gfRoomCode.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'rptRoomCardsByRoom
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuildingDescription)
        Me.Sections.Add(Me.ghRoomCode)
        Me.Sections.Add(Me.ghRoom)
        Me.Sections.Add(Me.ghRoomCards)
        Me.Sections.Add(Me.DateHeading)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.ghBodyMargin)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBodyMargin)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.gfRoomCards)
        Me.Sections.Add(Me.gfRoom)
        Me.Sections.Add(Me.gfRoomCode)
        Me.Sections.Add(Me.gfBuildingDescription)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtField3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Sections.Add nests these groups in the order building, room code, room, room cards, date,
    ''' booking and body margin, with Detail innermost; the zero-height headers exist only to split
    ''' the data into groups.
    ''' </summary>
    Friend WithEvents ghBuildingDescription As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuildingDescription As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoom As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoom As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCards As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoomCards As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Holds the date and the report comment; RepeatStyle OnPage reprints it at the top of each
    ''' page that continues a date group.
    ''' </summary>
    Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' CanGrow is False, so the height set from BodyTopMargin is never exceeded.
    ''' </summary>
    Friend WithEvents ghBodyMargin As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBodyMargin As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtField1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents picLogoLeft As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogoRight As DataDynamics.ActiveReports.Picture
    ''' <summary>
    ''' NewPage After on this footer is what puts each room code group on its own page.
    ''' </summary>
    Private WithEvents gfRoomCode As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Groups on the column Room, while ghRoom groups on RoomDescription, so one room code group
    ''' can contain several room groups.
    ''' </summary>
    Friend WithEvents ghRoomCode As DataDynamics.ActiveReports.GroupHeader

    ''' <summary>
    ''' The components container is disposed only when disposing is True and it exists; the base
    ''' Dispose runs in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
#End Region
