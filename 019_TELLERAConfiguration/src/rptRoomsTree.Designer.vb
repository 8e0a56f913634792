<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptRooms
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRooms))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label()
        Me.lblSize = New DataDynamics.ActiveReports.Label()
        Me.lblAccount = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.lblDisplayOnWeb = New DataDynamics.ActiveReports.Label()
        Me.lblRoom = New DataDynamics.ActiveReports.Label()
        Me.lblPhone = New DataDynamics.ActiveReports.Label()
        Me.lblType = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.lblFloor = New DataDynamics.ActiveReports.Label()
        Me.Line12 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoomSize = New DataDynamics.ActiveReports.TextBox()
        Me.txtFloor = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSetupHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisplayOnWeb = New DataDynamics.ActiveReports.TextBox()
        Me.Notes = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtTeardownHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtCategoryGroupDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtRoomTypeDesc = New DataDynamics.ActiveReports.TextBox()
        Me.subComboComponents = New DataDynamics.ActiveReports.SubReport()
        Me.txtURL = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader()
        Me.BuildingDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetupHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Notes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeardownHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomTypeDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuildingDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomDescription, Me.lblSize, Me.lblAccount, Me.Label6, Me.lblDisplayOnWeb, Me.lblRoom, Me.lblPhone, Me.lblType, Me.Label10, Me.lblFloor, Me.Line12})
        Me.PageHeader.Height = 0.75!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0625!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company, Inc."
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 4.75!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 6.5!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Rooms"
        Me.lblReportTitle.Top = 0.0625!
        Me.lblReportTitle.Width = 3.4375!
        '
        'lblRoomDescription
        '
        Me.lblRoomDescription.Height = 0.1875!
        Me.lblRoomDescription.HyperLink = Nothing
        Me.lblRoomDescription.Left = 1.0!
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblRoomDescription.Text = "Room Description"
        Me.lblRoomDescription.Top = 0.5!
        Me.lblRoomDescription.Width = 1.625!
        '
        'lblSize
        '
        Me.lblSize.Height = 0.188!
        Me.lblSize.HyperLink = Nothing
        Me.lblSize.Left = 6.1875!
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Style = "font-size: 8pt; font-weight: bold; text-align: right; ddo-char-set: 0"
        Me.lblSize.Text = "Size"
        Me.lblSize.Top = 0.5!
        Me.lblSize.Width = 0.5!
        '
        'lblAccount
        '
        Me.lblAccount.Height = 0.1875!
        Me.lblAccount.HyperLink = Nothing
        Me.lblAccount.Left = 8.625!
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblAccount.Text = "Account / URL"
        Me.lblAccount.Top = 0.5!
        Me.lblAccount.Width = 1.3125!
        '
        'Label6
        '
        Me.Label6.Height = 0.188!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.5625!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label6.Text = "Setup/Teardown"
        Me.Label6.Top = 0.5!
        Me.Label6.Width = 0.9375!
        '
        'lblDisplayOnWeb
        '
        Me.lblDisplayOnWeb.Height = 0.3129999!
        Me.lblDisplayOnWeb.HyperLink = Nothing
        Me.lblDisplayOnWeb.Left = 7.625!
        Me.lblDisplayOnWeb.Name = "lblDisplayOnWeb"
        Me.lblDisplayOnWeb.Style = "font-size: 8pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.lblDisplayOnWeb.Text = "Available to Everyday Users"
        Me.lblDisplayOnWeb.Top = 0.375!
        Me.lblDisplayOnWeb.Width = 0.9375!
        '
        'lblRoom
        '
        Me.lblRoom.Height = 0.1875!
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Left = 0.0!
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblRoom.Text = "Room"
        Me.lblRoom.Top = 0.5!
        Me.lblRoom.Width = 0.9375!
        '
        'lblPhone
        '
        Me.lblPhone.Height = 0.188!
        Me.lblPhone.HyperLink = Nothing
        Me.lblPhone.Left = 5.3125!
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblPhone.Text = "Phone"
        Me.lblPhone.Top = 0.5!
        Me.lblPhone.Width = 0.8125!
        '
        'lblType
        '
        Me.lblType.Height = 0.188!
        Me.lblType.HyperLink = Nothing
        Me.lblType.Left = 6.75!
        Me.lblType.Name = "lblType"
        Me.lblType.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblType.Text = "Type"
        Me.lblType.Top = 0.5!
        Me.lblType.Width = 0.8125!
        '
        'Label10
        '
        Me.Label10.Height = 0.188!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 2.6875!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.Label10.Text = "Classification"
        Me.Label10.Top = 0.5!
        Me.Label10.Width = 0.8125!
        '
        'lblFloor
        '
        Me.lblFloor.Height = 0.188!
        Me.lblFloor.HyperLink = Nothing
        Me.lblFloor.Left = 4.5625!
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Style = "font-size: 8pt; font-weight: bold; ddo-char-set: 0"
        Me.lblFloor.Text = "Floor"
        Me.lblFloor.Top = 0.5!
        Me.lblFloor.Width = 0.6875!
        '
        'Line12
        '
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.0!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.6875!
        Me.Line12.Width = 9.9375!
        Me.Line12.X1 = 0.0!
        Me.Line12.X2 = 9.9375!
        Me.Line12.Y1 = 0.6875!
        Me.Line12.Y2 = 0.6875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoomDescription, Me.txtRoomSize, Me.txtFloor, Me.txtAccount, Me.txtSetupHours, Me.txtDisplayOnWeb, Me.Notes, Me.txtRoom, Me.txtPhone, Me.txtTeardownHours, Me.txtCategoryGroupDescription, Me.txtRoomTypeDesc, Me.subComboComponents, Me.txtURL})
        Me.Detail.Height = 0.6145834!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 1.0!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0.0!
        Me.txtRoomDescription.Width = 1.625!
        '
        'txtRoomSize
        '
        Me.txtRoomSize.DataField = "RoomSize"
        Me.txtRoomSize.Height = 0.188!
        Me.txtRoomSize.Left = 6.1875!
        Me.txtRoomSize.Name = "txtRoomSize"
        Me.txtRoomSize.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtRoomSize.Text = "RoomSize"
        Me.txtRoomSize.Top = 0.0!
        Me.txtRoomSize.Width = 0.5!
        '
        'txtFloor
        '
        Me.txtFloor.DataField = "FloorDescription"
        Me.txtFloor.Height = 0.188!
        Me.txtFloor.Left = 4.5625!
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtFloor.Text = "FloorDescription"
        Me.txtFloor.Top = 0.0!
        Me.txtFloor.Width = 0.6875!
        '
        'txtAccount
        '
        Me.txtAccount.DataField = "Account"
        Me.txtAccount.Height = 0.1875!
        Me.txtAccount.Left = 8.625!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtAccount.Text = "Account"
        Me.txtAccount.Top = 0.0!
        Me.txtAccount.Width = 1.3125!
        '
        'txtSetupHours
        '
        Me.txtSetupHours.DataField = "SetupHours"
        Me.txtSetupHours.Height = 0.188!
        Me.txtSetupHours.Left = 3.5625!
        Me.txtSetupHours.Name = "txtSetupHours"
        Me.txtSetupHours.OutputFormat = resources.GetString("txtSetupHours.OutputFormat")
        Me.txtSetupHours.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtSetupHours.Text = "SetupHours"
        Me.txtSetupHours.Top = 0.0!
        Me.txtSetupHours.Width = 0.4375!
        '
        'txtDisplayOnWeb
        '
        Me.txtDisplayOnWeb.DataField = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Height = 0.188!
        Me.txtDisplayOnWeb.Left = 7.625!
        Me.txtDisplayOnWeb.Name = "txtDisplayOnWeb"
        Me.txtDisplayOnWeb.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtDisplayOnWeb.Text = "DisplayOnWeb"
        Me.txtDisplayOnWeb.Top = 0.0!
        Me.txtDisplayOnWeb.Width = 0.9375!
        '
        'Notes
        '
        Me.Notes.CanShrink = True
        Me.Notes.DataField = "Notes"
        Me.Notes.Height = 0.1875!
        Me.Notes.Left = 2.687!
        Me.Notes.Name = "Notes"
        Me.Notes.Style = "font-size: 8pt; font-style: italic; ddo-char-set: 0"
        Me.Notes.Text = "Notes"
        Me.Notes.Top = 0.198!
        Me.Notes.Width = 3.0625!
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Height = 0.1875!
        Me.txtRoom.Left = 0.0!
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0.0!
        Me.txtRoom.Width = 0.9375!
        '
        'txtPhone
        '
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.Height = 0.188!
        Me.txtPhone.Left = 5.322917!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Top = 0.0!
        Me.txtPhone.Width = 0.8020833!
        '
        'txtTeardownHours
        '
        Me.txtTeardownHours.DataField = "TeardownHours"
        Me.txtTeardownHours.Height = 0.188!
        Me.txtTeardownHours.Left = 4.0625!
        Me.txtTeardownHours.Name = "txtTeardownHours"
        Me.txtTeardownHours.OutputFormat = resources.GetString("txtTeardownHours.OutputFormat")
        Me.txtTeardownHours.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.txtTeardownHours.Text = "TeardownHours"
        Me.txtTeardownHours.Top = 0.0!
        Me.txtTeardownHours.Width = 0.4375!
        '
        'txtCategoryGroupDescription
        '
        Me.txtCategoryGroupDescription.DataField = "CategoryGroupDescription"
        Me.txtCategoryGroupDescription.Height = 0.188!
        Me.txtCategoryGroupDescription.Left = 6.75!
        Me.txtCategoryGroupDescription.Name = "txtCategoryGroupDescription"
        Me.txtCategoryGroupDescription.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtCategoryGroupDescription.Text = "CategoryGroupDescription"
        Me.txtCategoryGroupDescription.Top = 0.0!
        Me.txtCategoryGroupDescription.Width = 0.8020833!
        '
        'txtRoomTypeDesc
        '
        Me.txtRoomTypeDesc.DataField = "RoomTypeDesc"
        Me.txtRoomTypeDesc.Height = 0.188!
        Me.txtRoomTypeDesc.Left = 2.6875!
        Me.txtRoomTypeDesc.Name = "txtRoomTypeDesc"
        Me.txtRoomTypeDesc.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtRoomTypeDesc.Text = "RoomTypeDesc"
        Me.txtRoomTypeDesc.Top = 0.0!
        Me.txtRoomTypeDesc.Width = 0.8020833!
        '
        'subComboComponents
        '
        Me.subComboComponents.CloseBorder = False
        Me.subComboComponents.Height = 0.1875!
        Me.subComboComponents.Left = 2.687!
        Me.subComboComponents.Name = "subComboComponents"
        Me.subComboComponents.Report = Nothing
        Me.subComboComponents.Top = 0.395!
        Me.subComboComponents.Width = 4.0!
        '
        'txtURL
        '
        Me.txtURL.DataField = "URL"
        Me.txtURL.Height = 0.1875!
        Me.txtURL.Left = 8.6245!
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtURL.Text = "URL"
        Me.txtURL.Top = 0.198!
        Me.txtURL.Width = 1.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.125!
        Me.Line3.Width = 9.875!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 3.5!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 3.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.0625!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.5625!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.5625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.8125!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.BuildingDescription})
        Me.ghBuilding.DataField = "BuildingDescription"
        Me.ghBuilding.Height = 0.3534722!
        Me.ghBuilding.Name = "ghBuilding"
        '
        'BuildingDescription
        '
        Me.BuildingDescription.DataField = "BuildingDescription"
        Me.BuildingDescription.Height = 0.25!
        Me.BuildingDescription.Left = 0.0!
        Me.BuildingDescription.Name = "BuildingDescription"
        Me.BuildingDescription.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.BuildingDescription.Text = "BuildingDescription"
        Me.BuildingDescription.Top = 0.0!
        Me.BuildingDescription.Width = 2.6875!
        '
        'gfBuilding
        '
        Me.gfBuilding.Height = 0.05138889!
        Me.gfBuilding.Name = "gfBuilding"
        '
        'rptRooms
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetupHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayOnWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Notes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTeardownHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomTypeDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuildingDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSize As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDisplayOnWeb As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPhone As DataDynamics.ActiveReports.Label
    Friend WithEvents lblType As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFloor As DataDynamics.ActiveReports.Label
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomSize As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFloor As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetupHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayOnWeb As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Notes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTeardownHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategoryGroupDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomTypeDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subComboComponents As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents BuildingDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtURL As DataDynamics.ActiveReports.TextBox
End Class
