<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptRoomCardsByEvent
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Report overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomCardsByEvent))
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtField1 = New DataDynamics.ActiveReports.TextBox
		Me.txtField2 = New DataDynamics.ActiveReports.TextBox
		Me.txtField3 = New DataDynamics.ActiveReports.TextBox
		Me.ghBuildingDescription = New DataDynamics.ActiveReports.GroupHeader
		Me.gfBuildingDescription = New DataDynamics.ActiveReports.GroupFooter
		Me.ghRoom = New DataDynamics.ActiveReports.GroupHeader
		Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter
		Me.ghRoomCards = New DataDynamics.ActiveReports.GroupHeader
		Me.gfRoomCards = New DataDynamics.ActiveReports.GroupFooter
		Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader
		Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
		Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
		Me.txtDate = New DataDynamics.ActiveReports.TextBox
		Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
		Me.ghBodyMargin = New DataDynamics.ActiveReports.GroupHeader
		Me.gfBodyMargin = New DataDynamics.ActiveReports.GroupFooter
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.picLogoLeft = New DataDynamics.ActiveReports.Picture
		Me.picLogoRight = New DataDynamics.ActiveReports.Picture
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.ghRoomCode = New DataDynamics.ActiveReports.GroupHeader
		Me.gfRoomCode = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.txtField1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtField2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtField3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField1, Me.txtField2, Me.txtField3})
		Me.Detail.Height = 0.5625!
		Me.Detail.Name = "Detail"
		'
		'txtField1
		'
		Me.txtField1.CanShrink = True
		Me.txtField1.Height = 0.1875!
		Me.txtField1.Left = 0!
		Me.txtField1.Name = "txtField1"
		Me.txtField1.Style = "font-size: 8pt; text-align: center"
		Me.txtField1.Text = "Field1"
		Me.txtField1.Top = 0!
		Me.txtField1.Width = 7.5!
		'
		'txtField2
		'
		Me.txtField2.CanShrink = True
		Me.txtField2.Height = 0.1875!
		Me.txtField2.Left = 0!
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
		Me.txtField3.Left = 0!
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
		Me.ghBuildingDescription.Height = 0!
		Me.ghBuildingDescription.Name = "ghBuildingDescription"
		'
		'gfBuildingDescription
		'
		Me.gfBuildingDescription.CanShrink = True
		Me.gfBuildingDescription.Height = 0!
		Me.gfBuildingDescription.Name = "gfBuildingDescription"
		'
		'ghRoom
		'
		Me.ghRoom.CanGrow = False
		Me.ghRoom.DataField = "RoomDescription"
		Me.ghRoom.Height = 0!
		Me.ghRoom.Name = "ghRoom"
		'
		'gfRoom
		'
		Me.gfRoom.CanShrink = True
		Me.gfRoom.Height = 0!
		Me.gfRoom.Name = "gfRoom"
		'
		'ghRoomCards
		'
		Me.ghRoomCards.DataField = "RoomCards"
		Me.ghRoomCards.Height = 0!
		Me.ghRoomCards.Name = "ghRoomCards"
		'
		'gfRoomCards
		'
		Me.gfRoomCards.Height = 0!
		Me.gfRoomCards.Name = "gfRoomCards"
		'
		'DateHeading
		'
		Me.DateHeading.CanGrow = False
		Me.DateHeading.DataField = "BookingDate"
		Me.DateHeading.Height = 0!
		Me.DateHeading.Name = "DateHeading"
		Me.DateHeading.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
		'
		'gfDate
		'
		Me.gfDate.CanShrink = True
		Me.gfDate.Height = 0!
		Me.gfDate.Name = "gfDate"
		'
		'ghBookingID
		'
		Me.ghBookingID.CanShrink = True
		Me.ghBookingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtRoomDescription, Me.txtReportComment})
		Me.ghBookingID.DataField = "BookingID"
		Me.ghBookingID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
		Me.ghBookingID.Height = 0.96875!
		Me.ghBookingID.Name = "ghBookingID"
		'
		'txtDate
		'
		Me.txtDate.CanShrink = True
		Me.txtDate.DataField = "BookingDate"
		Me.txtDate.Height = 0.1875!
		Me.txtDate.Left = 0!
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Style = "font-size: 8pt; text-align: center"
		Me.txtDate.Text = "BookingDate"
		Me.txtDate.Top = 0.1875!
		Me.txtDate.Visible = False
		Me.txtDate.Width = 7.5!
		'
		'txtRoomDescription
		'
		Me.txtRoomDescription.CanShrink = True
		Me.txtRoomDescription.DataField = "RoomDescription"
		Me.txtRoomDescription.Height = 0.1875!
		Me.txtRoomDescription.Left = 0!
		Me.txtRoomDescription.Name = "txtRoomDescription"
		Me.txtRoomDescription.Style = "font-size: 8pt; text-align: center"
		Me.txtRoomDescription.Text = "RoomDescription"
		Me.txtRoomDescription.Top = 0!
		Me.txtRoomDescription.Visible = False
		Me.txtRoomDescription.Width = 7.5!
		'
		'txtReportComment
		'
		Me.txtReportComment.CanShrink = True
		Me.txtReportComment.Height = 0.2!
		Me.txtReportComment.Left = 0!
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
		Me.txtReportComment.Text = "ReportComment"
		Me.txtReportComment.Top = 0.4645833!
		Me.txtReportComment.Width = 7.5!
		'
		'gfBookingID
		'
		Me.gfBookingID.CanShrink = True
		Me.gfBookingID.Height = 0!
		Me.gfBookingID.Name = "gfBookingID"
		Me.gfBookingID.NewPage = DataDynamics.ActiveReports.NewPage.After
		'
		'ghBodyMargin
		'
		Me.ghBodyMargin.CanGrow = False
		Me.ghBodyMargin.Height = 0!
		Me.ghBodyMargin.Name = "ghBodyMargin"
		'
		'gfBodyMargin
		'
		Me.gfBodyMargin.CanShrink = True
		Me.gfBodyMargin.Height = 0!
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
		Me.picLogoLeft.Top = 0!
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
		Me.picLogoRight.Top = 0!
		Me.picLogoRight.Visible = False
		Me.picLogoRight.Width = 1.4688!
		'
		'PageFooter
		'
		Me.PageFooter.CanShrink = True
		Me.PageFooter.Height = 0!
		Me.PageFooter.Name = "PageFooter"
		'
		'ghRoomCode
		'
		Me.ghRoomCode.DataField = "Room"
		Me.ghRoomCode.Height = 0!
		Me.ghRoomCode.Name = "ghRoomCode"
		'
		'gfRoomCode
		'
		Me.gfRoomCode.Height = 0!
		Me.gfRoomCode.Name = "gfRoomCode"
		'
		'rptRoomCardsByEvent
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
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picLogoLeft, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picLogoRight, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
	End Sub
    Friend WithEvents ghBuildingDescription As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuildingDescription As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoom As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoom As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCards As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfRoomCards As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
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
    Private WithEvents gfRoomCode As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghRoomCode As DataDynamics.ActiveReports.GroupHeader
End Class
