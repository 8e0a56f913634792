<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreferences))
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.cboPaperSize = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPaperSize = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.chkCloseReportSetupForm = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtSMTPServer = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboSMTPMode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label52 = New TELLERA.Common.Controls.Label()
        Me.txtSMTPUserName = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.pnlSMTPAuthentication = New System.Windows.Forms.Panel()
        Me.pnlSMTP = New System.Windows.Forms.Panel()
        Me.pnlSMTPMode = New System.Windows.Forms.Panel()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.lblDefaultDrawingApplication = New TELLERA.Common.Controls.Label()
        Me.txtDrawingApplication = New System.Windows.Forms.TextBox()
        Me.btnSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.opnDrawingApplication = New System.Windows.Forms.OpenFileDialog()
        Me.pnlEmail = New System.Windows.Forms.Panel()
        Me.chkUseGmail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUseOutlookSignature = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAlwaysUseDepartmentEmailAddress = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboEmailFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.chkUseLotusNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUseOutlook = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkUseGlobalEmailSettings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblTimeDropDownInterval = New TELLERA.Common.Controls.Label()
        Me.cboTimeInterval = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabUser = New System.Windows.Forms.TabControl()
        Me.tabPreferences = New System.Windows.Forms.TabPage()
        Me.pnlSMTPEmailSignature = New System.Windows.Forms.Panel()
        Me.txtSMTPSignature = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.chkDoNotSaveWindowCoordinates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReviewNotifications = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabDefaults = New System.Windows.Forms.TabPage()
        Me.pnlDefaults = New System.Windows.Forms.Panel()
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.chkDisplayAuditTimesDefaultTimeZone = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblDefaultBuilding = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.lblDefaultReservationSource = New TELLERA.Common.Controls.Label()
        Me.cboDefaultReservationSourceID = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.cboDefaultStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboDefaultEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.timDefaultEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.timDefaultStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.txtDefaultEventName = New System.Windows.Forms.TextBox()
        Me.pnlSMTPAuthentication.SuspendLayout()
        Me.pnlSMTP.SuspendLayout()
        Me.pnlSMTPMode.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.tabUser.SuspendLayout()
        Me.tabPreferences.SuspendLayout()
        Me.pnlSMTPEmailSignature.SuspendLayout()
        Me.txtSMTPSignature.SuspendLayout()
        Me.tabDefaults.SuspendLayout()
        Me.pnlDefaults.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(585, 678)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(665, 678)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'cboPaperSize
        '
        Me.cboPaperSize.DisplayMember = "Description"
        Me.cboPaperSize.InitialValueIsNothing = False
        Me.cboPaperSize.Location = New System.Drawing.Point(263, 64)
        Me.cboPaperSize.Name = "cboPaperSize"
        Me.cboPaperSize.PreventDropDown = False
        Me.cboPaperSize.SelectNothingFlag = False
        Me.cboPaperSize.Size = New System.Drawing.Size(144, 21)
        Me.cboPaperSize.TabIndex = 2
        Me.cboPaperSize.ValueMember = "ID"
        '
        'lblPaperSize
        '
        Me.lblPaperSize.AutoEllipsis = True
        Me.lblPaperSize.HighlightBorder = False
        Me.lblPaperSize.Location = New System.Drawing.Point(8, 63)
        Me.lblPaperSize.Name = "lblPaperSize"
        Me.lblPaperSize.Size = New System.Drawing.Size(252, 20)
        Me.lblPaperSize.TabIndex = 4
        Me.lblPaperSize.Text = "Paper Size:"
        Me.lblPaperSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 669)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(731, 2)
        Me.Label3.TabIndex = 15
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCloseReportSetupForm
        '
        Me.chkCloseReportSetupForm.AutoEllipsis = True
        Me.chkCloseReportSetupForm.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCloseReportSetupForm.Location = New System.Drawing.Point(7, 6)
        Me.chkCloseReportSetupForm.Name = "chkCloseReportSetupForm"
        Me.chkCloseReportSetupForm.Size = New System.Drawing.Size(272, 24)
        Me.chkCloseReportSetupForm.TabIndex = 0
        Me.chkCloseReportSetupForm.Text = "Close Report Setup Form After Running Reports:"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Server:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Location = New System.Drawing.Point(256, 31)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPServer.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(247, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Mode:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSMTPMode
        '
        Me.cboSMTPMode.DisplayMember = "Description"
        Me.cboSMTPMode.InitialValueIsNothing = False
        Me.cboSMTPMode.Location = New System.Drawing.Point(256, 3)
        Me.cboSMTPMode.Name = "cboSMTPMode"
        Me.cboSMTPMode.PreventDropDown = False
        Me.cboSMTPMode.SelectNothingFlag = False
        Me.cboSMTPMode.Size = New System.Drawing.Size(144, 21)
        Me.cboSMTPMode.TabIndex = 0
        Me.cboSMTPMode.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(20, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 90
        Me.Label6.Text = "SMTP Email"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoEllipsis = True
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.HighlightBorder = False
        Me.Label52.Location = New System.Drawing.Point(0, 12)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(719, 2)
        Me.Label52.TabIndex = 89
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPUserName
        '
        Me.txtSMTPUserName.Location = New System.Drawing.Point(256, 0)
        Me.txtSMTPUserName.Name = "txtSMTPUserName"
        Me.txtSMTPUserName.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPUserName.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(247, 20)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "User Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Location = New System.Drawing.Point(256, 24)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = "*"c
        Me.txtSMTPPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPPassword.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(247, 20)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Password:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSMTPAuthentication
        '
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label5)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPPassword)
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label7)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPUserName)
        Me.pnlSMTPAuthentication.Location = New System.Drawing.Point(0, 80)
        Me.pnlSMTPAuthentication.Name = "pnlSMTPAuthentication"
        Me.pnlSMTPAuthentication.Size = New System.Drawing.Size(404, 48)
        Me.pnlSMTPAuthentication.TabIndex = 2
        '
        'pnlSMTP
        '
        Me.pnlSMTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSMTP.Controls.Add(Me.pnlSMTPMode)
        Me.pnlSMTP.Controls.Add(Me.Label6)
        Me.pnlSMTP.Controls.Add(Me.Label52)
        Me.pnlSMTP.Controls.Add(Me.pnlSMTPAuthentication)
        Me.pnlSMTP.Location = New System.Drawing.Point(4, 321)
        Me.pnlSMTP.Name = "pnlSMTP"
        Me.pnlSMTP.Size = New System.Drawing.Size(719, 131)
        Me.pnlSMTP.TabIndex = 6
        '
        'pnlSMTPMode
        '
        Me.pnlSMTPMode.Controls.Add(Me.Label4)
        Me.pnlSMTPMode.Controls.Add(Me.cboSMTPMode)
        Me.pnlSMTPMode.Controls.Add(Me.txtSMTPServer)
        Me.pnlSMTPMode.Controls.Add(Me.Label2)
        Me.pnlSMTPMode.Location = New System.Drawing.Point(0, 20)
        Me.pnlSMTPMode.Name = "pnlSMTPMode"
        Me.pnlSMTPMode.Size = New System.Drawing.Size(404, 56)
        Me.pnlSMTPMode.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 20)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "SMTP Email Signature:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDefaultDrawingApplication
        '
        Me.lblDefaultDrawingApplication.AutoEllipsis = True
        Me.lblDefaultDrawingApplication.HighlightBorder = False
        Me.lblDefaultDrawingApplication.Location = New System.Drawing.Point(4, 195)
        Me.lblDefaultDrawingApplication.Name = "lblDefaultDrawingApplication"
        Me.lblDefaultDrawingApplication.Size = New System.Drawing.Size(108, 20)
        Me.lblDefaultDrawingApplication.TabIndex = 16
        Me.lblDefaultDrawingApplication.Text = "Drawing Application:"
        Me.lblDefaultDrawingApplication.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDrawingApplication
        '
        Me.txtDrawingApplication.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDrawingApplication.Location = New System.Drawing.Point(116, 196)
        Me.txtDrawingApplication.Name = "txtDrawingApplication"
        Me.txtDrawingApplication.Size = New System.Drawing.Size(562, 20)
        Me.txtDrawingApplication.TabIndex = 9
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(684, 194)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnSearch.TabIndex = 10
        '
        'opnDrawingApplication
        '
        Me.opnDrawingApplication.Filter = "EXE (*.exe)|*.exe"
        Me.opnDrawingApplication.RestoreDirectory = True
        Me.opnDrawingApplication.Title = "Find Drawing Application"
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEmail.Controls.Add(Me.chkUseGmail)
        Me.pnlEmail.Controls.Add(Me.chkUseOutlookSignature)
        Me.pnlEmail.Controls.Add(Me.chkAlwaysUseDepartmentEmailAddress)
        Me.pnlEmail.Controls.Add(Me.cboEmailFormat)
        Me.pnlEmail.Controls.Add(Me.Label1)
        Me.pnlEmail.Controls.Add(Me.chkUseLotusNotes)
        Me.pnlEmail.Controls.Add(Me.chkUseOutlook)
        Me.pnlEmail.Controls.Add(Me.chkUseGlobalEmailSettings)
        Me.pnlEmail.Location = New System.Drawing.Point(4, 140)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(719, 177)
        Me.pnlEmail.TabIndex = 5
        '
        'chkUseGmail
        '
        Me.chkUseGmail.AutoEllipsis = True
        Me.chkUseGmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseGmail.Location = New System.Drawing.Point(2, 76)
        Me.chkUseGmail.Name = "chkUseGmail"
        Me.chkUseGmail.Size = New System.Drawing.Size(272, 24)
        Me.chkUseGmail.TabIndex = 3
        Me.chkUseGmail.Text = "Use Gmail®:"
        '
        'chkUseOutlookSignature
        '
        Me.chkUseOutlookSignature.AutoEllipsis = True
        Me.chkUseOutlookSignature.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseOutlookSignature.Enabled = False
        Me.chkUseOutlookSignature.Location = New System.Drawing.Point(2, 126)
        Me.chkUseOutlookSignature.Name = "chkUseOutlookSignature"
        Me.chkUseOutlookSignature.Size = New System.Drawing.Size(272, 24)
        Me.chkUseOutlookSignature.TabIndex = 5
        Me.chkUseOutlookSignature.Text = "Use Microsoft® Outlook Email Signature (HTML):"
        '
        'chkAlwaysUseDepartmentEmailAddress
        '
        Me.chkAlwaysUseDepartmentEmailAddress.AutoEllipsis = True
        Me.chkAlwaysUseDepartmentEmailAddress.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlwaysUseDepartmentEmailAddress.Location = New System.Drawing.Point(2, 26)
        Me.chkAlwaysUseDepartmentEmailAddress.Name = "chkAlwaysUseDepartmentEmailAddress"
        Me.chkAlwaysUseDepartmentEmailAddress.Size = New System.Drawing.Size(272, 24)
        Me.chkAlwaysUseDepartmentEmailAddress.TabIndex = 1
        Me.chkAlwaysUseDepartmentEmailAddress.Text = "Send Emails Using Department Email Address:"
        '
        'cboEmailFormat
        '
        Me.cboEmailFormat.DisplayMember = "Description"
        Me.cboEmailFormat.InitialValueIsNothing = False
        Me.cboEmailFormat.Location = New System.Drawing.Point(259, 3)
        Me.cboEmailFormat.Name = "cboEmailFormat"
        Me.cboEmailFormat.PreventDropDown = False
        Me.cboEmailFormat.SelectNothingFlag = False
        Me.cboEmailFormat.Size = New System.Drawing.Size(144, 21)
        Me.cboEmailFormat.TabIndex = 0
        Me.cboEmailFormat.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(252, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Email Format:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseLotusNotes
        '
        Me.chkUseLotusNotes.AutoEllipsis = True
        Me.chkUseLotusNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseLotusNotes.Location = New System.Drawing.Point(2, 150)
        Me.chkUseLotusNotes.Name = "chkUseLotusNotes"
        Me.chkUseLotusNotes.Size = New System.Drawing.Size(272, 24)
        Me.chkUseLotusNotes.TabIndex = 6
        Me.chkUseLotusNotes.Text = "Use Lotus Notes®:"
        '
        'chkUseOutlook
        '
        Me.chkUseOutlook.AutoEllipsis = True
        Me.chkUseOutlook.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseOutlook.Location = New System.Drawing.Point(2, 100)
        Me.chkUseOutlook.Name = "chkUseOutlook"
        Me.chkUseOutlook.Size = New System.Drawing.Size(272, 24)
        Me.chkUseOutlook.TabIndex = 4
        Me.chkUseOutlook.Text = "Use Microsoft® Outlook:"
        '
        'chkUseGlobalEmailSettings
        '
        Me.chkUseGlobalEmailSettings.AutoEllipsis = True
        Me.chkUseGlobalEmailSettings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseGlobalEmailSettings.Location = New System.Drawing.Point(2, 52)
        Me.chkUseGlobalEmailSettings.Name = "chkUseGlobalEmailSettings"
        Me.chkUseGlobalEmailSettings.Size = New System.Drawing.Size(272, 24)
        Me.chkUseGlobalEmailSettings.TabIndex = 2
        Me.chkUseGlobalEmailSettings.Text = "Use Global Email Settings:"
        '
        'lblTimeDropDownInterval
        '
        Me.lblTimeDropDownInterval.AutoEllipsis = True
        Me.lblTimeDropDownInterval.HighlightBorder = False
        Me.lblTimeDropDownInterval.Location = New System.Drawing.Point(8, 36)
        Me.lblTimeDropDownInterval.Name = "lblTimeDropDownInterval"
        Me.lblTimeDropDownInterval.Size = New System.Drawing.Size(252, 20)
        Me.lblTimeDropDownInterval.TabIndex = 18
        Me.lblTimeDropDownInterval.Text = "Time Drop Down Interval:"
        Me.lblTimeDropDownInterval.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeInterval
        '
        Me.cboTimeInterval.DisplayMember = "Description"
        Me.cboTimeInterval.InitialValueIsNothing = False
        Me.cboTimeInterval.Location = New System.Drawing.Point(263, 36)
        Me.cboTimeInterval.Name = "cboTimeInterval"
        Me.cboTimeInterval.PreventDropDown = False
        Me.cboTimeInterval.SelectNothingFlag = False
        Me.cboTimeInterval.Size = New System.Drawing.Size(144, 21)
        Me.cboTimeInterval.TabIndex = 1
        Me.cboTimeInterval.ValueMember = "ID"
        '
        'tabUser
        '
        Me.tabUser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabUser.Controls.Add(Me.tabPreferences)
        Me.tabUser.Controls.Add(Me.tabDefaults)
        Me.tabUser.Location = New System.Drawing.Point(4, 4)
        Me.tabUser.Name = "tabUser"
        Me.tabUser.SelectedIndex = 0
        Me.tabUser.Size = New System.Drawing.Size(736, 662)
        Me.tabUser.TabIndex = 0
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.pnlSMTPEmailSignature)
        Me.tabPreferences.Controls.Add(Me.chkDoNotSaveWindowCoordinates)
        Me.tabPreferences.Controls.Add(Me.chkReviewNotifications)
        Me.tabPreferences.Controls.Add(Me.chkCloseReportSetupForm)
        Me.tabPreferences.Controls.Add(Me.pnlSMTP)
        Me.tabPreferences.Controls.Add(Me.pnlEmail)
        Me.tabPreferences.Controls.Add(Me.lblTimeDropDownInterval)
        Me.tabPreferences.Controls.Add(Me.cboPaperSize)
        Me.tabPreferences.Controls.Add(Me.cboTimeInterval)
        Me.tabPreferences.Controls.Add(Me.lblPaperSize)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(728, 636)
        Me.tabPreferences.TabIndex = 0
        Me.tabPreferences.Text = "Preferences"
        Me.tabPreferences.UseVisualStyleBackColor = True
        '
        'pnlSMTPEmailSignature
        '
        Me.pnlSMTPEmailSignature.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSMTPEmailSignature.Controls.Add(Me.txtSMTPSignature)
        Me.pnlSMTPEmailSignature.Controls.Add(Me.Label8)
        Me.pnlSMTPEmailSignature.Location = New System.Drawing.Point(4, 459)
        Me.pnlSMTPEmailSignature.Name = "pnlSMTPEmailSignature"
        Me.pnlSMTPEmailSignature.Size = New System.Drawing.Size(719, 170)
        Me.pnlSMTPEmailSignature.TabIndex = 7
        '
        'txtSMTPSignature
        '
        Me.txtSMTPSignature.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSMTPSignature.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtSMTPSignature.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtSMTPSignature.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSMTPSignature.BackgroundImagePath = ""
        Me.txtSMTPSignature.BaseUrl = ""
        Me.txtSMTPSignature.BodyColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.txtSMTPSignature.BodyCSSClassName = Nothing
        Me.txtSMTPSignature.BodyHtml = ""
        Me.txtSMTPSignature.BodyStyle = "FONT-FAMILY: Arial"
        Me.txtSMTPSignature.Charset = "unicode"
        Me.txtSMTPSignature.DefaultFontFamily = "Arial"
        Me.txtSMTPSignature.DefaultForeColor = System.Drawing.Color.Black
        Me.txtSMTPSignature.DocumentCSSFilePath = ""
        Me.txtSMTPSignature.DocumentHtml = "<!DOCTYPE html>" & vbCrLf & "<html><head>" & vbCrLf & "<meta content=""text/html; charset=unicode"" http-equiv=""Content-Type"" />" & vbCrLf & "<style id=""page_style""></style>" & vbCrLf & vbCrLf & "</head>" & vbCrLf & "<body style=""font-family: Arial""></body></html>"
        Me.txtSMTPSignature.DocumentTitle = ""
        Me.txtSMTPSignature.EditorContextMenuStrip = Nothing
        Me.txtSMTPSignature.HeaderStyleContent = ""
        Me.txtSMTPSignature.HeaderStyleContentElementID = "page_style"
        Me.txtSMTPSignature.HorizontalScroll = Nothing
        Me.txtSMTPSignature.Location = New System.Drawing.Point(120, 3)
        Me.txtSMTPSignature.Name = "txtSMTPSignature"
        Me.txtSMTPSignature.Options.ConvertFileUrlsToLocalPaths = True
        Me.txtSMTPSignature.Options.CustomDOCTYPE = Nothing
        Me.txtSMTPSignature.Options.FooterTagNavigatorFont = Nothing
        Me.txtSMTPSignature.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.txtSMTPSignature.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.txtSMTPSignature.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.txtSMTPSignature.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.txtSMTPSignature.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.txtSMTPSignature.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.txtSMTPSignature.ScrollBarSetting = CType(5, SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility)
        Me.txtSMTPSignature.Size = New System.Drawing.Size(597, 165)
        Me.txtSMTPSignature.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtSMTPSignature.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtSMTPSignature.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtSMTPSignature.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtSMTPSignature.TabIndex = 92
        '
        'WinFormHtmlEditor_Toolbar1
        '
        Me.txtSMTPSignature.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtSMTPSignature.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtSMTPSignature.Toolbar1.Size = New System.Drawing.Size(597, 29)
        Me.txtSMTPSignature.Toolbar1.TabIndex = 0
        '
        'WinFormHtmlEditor_Toolbar2
        '
        Me.txtSMTPSignature.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtSMTPSignature.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtSMTPSignature.Toolbar2.Size = New System.Drawing.Size(597, 29)
        Me.txtSMTPSignature.Toolbar2.TabIndex = 0
        Me.txtSMTPSignature.ToolbarContextMenuStrip = Nothing
        '
        'WinFormHtmlEditor_ToolbarFooter
        '
        Me.txtSMTPSignature.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtSMTPSignature.ToolbarFooter.Location = New System.Drawing.Point(0, 140)
        Me.txtSMTPSignature.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtSMTPSignature.ToolbarFooter.Size = New System.Drawing.Size(597, 25)
        Me.txtSMTPSignature.ToolbarFooter.TabIndex = 7
        Me.txtSMTPSignature.VerticalScroll = Nothing
        Me.txtSMTPSignature.z__ignore = False
        '
        'chkDoNotSaveWindowCoordinates
        '
        Me.chkDoNotSaveWindowCoordinates.AutoEllipsis = True
        Me.chkDoNotSaveWindowCoordinates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDoNotSaveWindowCoordinates.Location = New System.Drawing.Point(7, 115)
        Me.chkDoNotSaveWindowCoordinates.Name = "chkDoNotSaveWindowCoordinates"
        Me.chkDoNotSaveWindowCoordinates.Size = New System.Drawing.Size(272, 24)
        Me.chkDoNotSaveWindowCoordinates.TabIndex = 4
        Me.chkDoNotSaveWindowCoordinates.Text = "Do Not Save Window Coordinates:"
        '
        'chkReviewNotifications
        '
        Me.chkReviewNotifications.AutoEllipsis = True
        Me.chkReviewNotifications.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReviewNotifications.Location = New System.Drawing.Point(7, 89)
        Me.chkReviewNotifications.Name = "chkReviewNotifications"
        Me.chkReviewNotifications.Size = New System.Drawing.Size(272, 24)
        Me.chkReviewNotifications.TabIndex = 3
        Me.chkReviewNotifications.Text = "Review Notification When Navigator Opens:"
        '
        'tabDefaults
        '
        Me.tabDefaults.Controls.Add(Me.pnlDefaults)
        Me.tabDefaults.Location = New System.Drawing.Point(4, 22)
        Me.tabDefaults.Name = "tabDefaults"
        Me.tabDefaults.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDefaults.Size = New System.Drawing.Size(728, 636)
        Me.tabDefaults.TabIndex = 1
        Me.tabDefaults.Text = "Defaults"
        Me.tabDefaults.UseVisualStyleBackColor = True
        '
        'pnlDefaults
        '
        Me.pnlDefaults.Controls.Add(Me.cboCurrency)
        Me.pnlDefaults.Controls.Add(Me.Label9)
        Me.pnlDefaults.Controls.Add(Me.chkDisplayAuditTimesDefaultTimeZone)
        Me.pnlDefaults.Controls.Add(Me.cboDefaultBuilding)
        Me.pnlDefaults.Controls.Add(Me.lblDefaultBuilding)
        Me.pnlDefaults.Controls.Add(Me.Label17)
        Me.pnlDefaults.Controls.Add(Me.btnSearch)
        Me.pnlDefaults.Controls.Add(Me.lblDefaultReservationSource)
        Me.pnlDefaults.Controls.Add(Me.lblDefaultDrawingApplication)
        Me.pnlDefaults.Controls.Add(Me.cboDefaultReservationSourceID)
        Me.pnlDefaults.Controls.Add(Me.txtDrawingApplication)
        Me.pnlDefaults.Controls.Add(Me.lblTimeZone)
        Me.pnlDefaults.Controls.Add(Me.cboDefaultStatus)
        Me.pnlDefaults.Controls.Add(Me.cboTimeZone)
        Me.pnlDefaults.Controls.Add(Me.cboDefaultEventType)
        Me.pnlDefaults.Controls.Add(Me.Label20)
        Me.pnlDefaults.Controls.Add(Me.Label18)
        Me.pnlDefaults.Controls.Add(Me.timDefaultEndTime)
        Me.pnlDefaults.Controls.Add(Me.Label19)
        Me.pnlDefaults.Controls.Add(Me.timDefaultStartTime)
        Me.pnlDefaults.Controls.Add(Me.txtDefaultEventName)
        Me.pnlDefaults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDefaults.Location = New System.Drawing.Point(3, 3)
        Me.pnlDefaults.Name = "pnlDefaults"
        Me.pnlDefaults.Size = New System.Drawing.Size(722, 630)
        Me.pnlDefaults.TabIndex = 1
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(116, 222)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.PreventDropDown = False
        Me.cboCurrency.SelectNothingFlag = False
        Me.cboCurrency.Size = New System.Drawing.Size(208, 21)
        Me.cboCurrency.TabIndex = 11
        Me.cboCurrency.Tag = "CurrencyID"
        Me.cboCurrency.ValueMember = "ID"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(4, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 20)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Payments Currency:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisplayAuditTimesDefaultTimeZone
        '
        Me.chkDisplayAuditTimesDefaultTimeZone.AutoSize = True
        Me.chkDisplayAuditTimesDefaultTimeZone.Location = New System.Drawing.Point(330, 172)
        Me.chkDisplayAuditTimesDefaultTimeZone.Name = "chkDisplayAuditTimesDefaultTimeZone"
        Me.chkDisplayAuditTimesDefaultTimeZone.Size = New System.Drawing.Size(207, 17)
        Me.chkDisplayAuditTimesDefaultTimeZone.TabIndex = 8
        Me.chkDisplayAuditTimesDefaultTimeZone.Text = "Display Audit Times In This Time Zone"
        '
        'cboDefaultBuilding
        '
        Me.cboDefaultBuilding.Areas = Nothing
        Me.cboDefaultBuilding.Buildings = Nothing
        Me.cboDefaultBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboDefaultBuilding.CheckBoxes = False
        Me.cboDefaultBuilding.DataSource = Nothing
        Me.cboDefaultBuilding.DisplayMember = "Description"
        Me.cboDefaultBuilding.DroppedDown = False
        Me.cboDefaultBuilding.HideLabels = True
        Me.cboDefaultBuilding.Location = New System.Drawing.Point(116, 3)
        Me.cboDefaultBuilding.Name = "cboDefaultBuilding"
        Me.cboDefaultBuilding.SelectedBuildings = CType(resources.GetObject("cboDefaultBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboDefaultBuilding.SelectedIndex = -1
        Me.cboDefaultBuilding.SelectedItem = Nothing
        Me.cboDefaultBuilding.SelectedValue = -9999
        Me.cboDefaultBuilding.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultBuilding.TabIndex = 0
        Me.cboDefaultBuilding.Tag = "DefaultBuildingID"
        Me.cboDefaultBuilding.ValueMember = "ID"
        Me.cboDefaultBuilding.Views = Nothing
        '
        'lblDefaultBuilding
        '
        Me.lblDefaultBuilding.AutoEllipsis = True
        Me.lblDefaultBuilding.HighlightBorder = False
        Me.lblDefaultBuilding.Location = New System.Drawing.Point(4, 3)
        Me.lblDefaultBuilding.Name = "lblDefaultBuilding"
        Me.lblDefaultBuilding.Size = New System.Drawing.Size(108, 20)
        Me.lblDefaultBuilding.TabIndex = 94
        Me.lblDefaultBuilding.Text = "Building:"
        Me.lblDefaultBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(4, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 20)
        Me.Label17.TabIndex = 95
        Me.Label17.Text = "Status:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDefaultReservationSource
        '
        Me.lblDefaultReservationSource.AutoEllipsis = True
        Me.lblDefaultReservationSource.HighlightBorder = False
        Me.lblDefaultReservationSource.Location = New System.Drawing.Point(4, 142)
        Me.lblDefaultReservationSource.Name = "lblDefaultReservationSource"
        Me.lblDefaultReservationSource.Size = New System.Drawing.Size(108, 20)
        Me.lblDefaultReservationSource.TabIndex = 101
        Me.lblDefaultReservationSource.Text = "Reservation Source:"
        Me.lblDefaultReservationSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDefaultReservationSourceID
        '
        Me.cboDefaultReservationSourceID.DisplayMember = "Description"
        Me.cboDefaultReservationSourceID.InitialValueIsNothing = False
        Me.cboDefaultReservationSourceID.Location = New System.Drawing.Point(116, 142)
        Me.cboDefaultReservationSourceID.Name = "cboDefaultReservationSourceID"
        Me.cboDefaultReservationSourceID.PreventDropDown = False
        Me.cboDefaultReservationSourceID.SelectNothingFlag = False
        Me.cboDefaultReservationSourceID.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultReservationSourceID.TabIndex = 6
        Me.cboDefaultReservationSourceID.Tag = "DefaultReservationSourceID"
        Me.cboDefaultReservationSourceID.ValueMember = "ID"
        '
        'lblTimeZone
        '
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(4, 169)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(108, 20)
        Me.lblTimeZone.TabIndex = 99
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDefaultStatus
        '
        Me.cboDefaultStatus.DisplayMember = "Description"
        Me.cboDefaultStatus.InitialValueIsNothing = False
        Me.cboDefaultStatus.Location = New System.Drawing.Point(116, 30)
        Me.cboDefaultStatus.Name = "cboDefaultStatus"
        Me.cboDefaultStatus.PreventDropDown = False
        Me.cboDefaultStatus.SelectNothingFlag = False
        Me.cboDefaultStatus.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultStatus.TabIndex = 1
        Me.cboDefaultStatus.Tag = "DefaultStatusID"
        Me.cboDefaultStatus.ValueMember = "ID"
        '
        'cboTimeZone
        '
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(116, 169)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(208, 21)
        Me.cboTimeZone.TabIndex = 7
        Me.cboTimeZone.Tag = "TimeZoneID"
        Me.cboTimeZone.ValueMember = "ID"
        '
        'cboDefaultEventType
        '
        Me.cboDefaultEventType.DisplayMember = "Description"
        Me.cboDefaultEventType.InitialValueIsNothing = False
        Me.cboDefaultEventType.Location = New System.Drawing.Point(116, 58)
        Me.cboDefaultEventType.Name = "cboDefaultEventType"
        Me.cboDefaultEventType.PreventDropDown = False
        Me.cboDefaultEventType.SelectNothingFlag = False
        Me.cboDefaultEventType.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultEventType.TabIndex = 2
        Me.cboDefaultEventType.Tag = "EventTypeID"
        Me.cboDefaultEventType.ValueMember = "ID"
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(4, 114)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 20)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "Event Time:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(4, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 20)
        Me.Label18.TabIndex = 96
        Me.Label18.Text = "Event Type:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timDefaultEndTime
        '
        Me.timDefaultEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timDefaultEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timDefaultEndTime.DefaultType = CType(0, TELLERA.Common.Controls.TimeDropDown.DefaultTimeType)
        Me.timDefaultEndTime.Location = New System.Drawing.Point(216, 114)
        Me.timDefaultEndTime.LockTimeSelection = False
        Me.timDefaultEndTime.Name = "timDefaultEndTime"
        Me.timDefaultEndTime.Size = New System.Drawing.Size(88, 20)
        Me.timDefaultEndTime.TabIndex = 5
        Me.timDefaultEndTime.Tag = "DefaultEndTime"
        Me.timDefaultEndTime.TimeFormat = Nothing
        Me.timDefaultEndTime.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timDefaultEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 20)
        Me.Label19.TabIndex = 97
        Me.Label19.Text = "Event Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timDefaultStartTime
        '
        Me.timDefaultStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timDefaultStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timDefaultStartTime.DefaultType = CType(0, TELLERA.Common.Controls.TimeDropDown.DefaultTimeType)
        Me.timDefaultStartTime.Location = New System.Drawing.Point(116, 114)
        Me.timDefaultStartTime.LockTimeSelection = False
        Me.timDefaultStartTime.Name = "timDefaultStartTime"
        Me.timDefaultStartTime.Size = New System.Drawing.Size(88, 20)
        Me.timDefaultStartTime.TabIndex = 4
        Me.timDefaultStartTime.Tag = "DefaultStartTime"
        Me.timDefaultStartTime.TimeFormat = Nothing
        Me.timDefaultStartTime.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timDefaultStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'txtDefaultEventName
        '
        Me.txtDefaultEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDefaultEventName.Location = New System.Drawing.Point(116, 86)
        Me.txtDefaultEventName.Name = "txtDefaultEventName"
        Me.txtDefaultEventName.Size = New System.Drawing.Size(562, 20)
        Me.txtDefaultEventName.TabIndex = 3
        Me.txtDefaultEventName.Tag = "DefaultEventName"
        '
        'frmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(745, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabUser)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(761, 744)
        Me.Name = "frmPreferences"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Preferences"
        Me.pnlSMTPAuthentication.ResumeLayout(False)
        Me.pnlSMTPAuthentication.PerformLayout()
        Me.pnlSMTP.ResumeLayout(False)
        Me.pnlSMTP.PerformLayout()
        Me.pnlSMTPMode.ResumeLayout(False)
        Me.pnlSMTPMode.PerformLayout()
        Me.pnlEmail.ResumeLayout(False)
        Me.tabUser.ResumeLayout(False)
        Me.tabPreferences.ResumeLayout(False)
        Me.pnlSMTPEmailSignature.ResumeLayout(False)
        Me.txtSMTPSignature.ResumeLayout(False)
        Me.txtSMTPSignature.PerformLayout()
        Me.tabDefaults.ResumeLayout(False)
        Me.pnlDefaults.ResumeLayout(False)
        Me.pnlDefaults.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents cboPaperSize As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents chkCloseReportSetupForm As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSMTPMode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label52 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSMTPAuthentication As System.Windows.Forms.Panel
    Friend WithEvents pnlSMTP As System.Windows.Forms.Panel
    Friend WithEvents lblPaperSize As TELLERA.Common.Controls.Label
    Friend WithEvents txtDrawingApplication As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents opnDrawingApplication As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents chkUseGlobalEmailSettings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUseOutlook As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboTimeInterval As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblTimeDropDownInterval As TELLERA.Common.Controls.Label
    Friend WithEvents chkUseLotusNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabUser As System.Windows.Forms.TabControl
    Friend WithEvents tabPreferences As System.Windows.Forms.TabPage
    Friend WithEvents tabDefaults As System.Windows.Forms.TabPage
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents timDefaultEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timDefaultStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents txtDefaultEventName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDefaultBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents chkReviewNotifications As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDefaultReservationSource As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultReservationSourceID As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboEmailFormat As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDefaults As System.Windows.Forms.Panel
    Friend WithEvents chkDoNotSaveWindowCoordinates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAlwaysUseDepartmentEmailAddress As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents chkUseOutlookSignature As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDisplayAuditTimesDefaultTimeZone As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSMTPEmailSignature As System.Windows.Forms.Panel
    Friend WithEvents txtSMTPSignature As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents pnlSMTPMode As System.Windows.Forms.Panel
    Friend WithEvents chkUseGmail As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDefaultDrawingApplication As TELLERA.Common.Controls.Label
End Class
