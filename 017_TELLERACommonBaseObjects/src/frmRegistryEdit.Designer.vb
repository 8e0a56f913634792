Partial Class frmRegistryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents pnlNumber As System.Windows.Forms.Panel
    Friend WithEvents pnlComboBox As System.Windows.Forms.Panel
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents pnlMemo As System.Windows.Forms.Panel
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents cboComboBox As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtNumber As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents tabAcademicImport As System.Windows.Forms.TabPage
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRepresentation As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblExample As TELLERA.Common.Controls.Label
    Friend WithEvents pnlAIUPositional As System.Windows.Forms.Panel
    Friend WithEvents pnlAIUSpecificText As System.Windows.Forms.Panel
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSunday As System.Windows.Forms.TextBox
    Friend WithEvents txtMonday As System.Windows.Forms.TextBox
    Friend WithEvents txtTuesday As System.Windows.Forms.TextBox
    Friend WithEvents txtWednesday As System.Windows.Forms.TextBox
    Friend WithEvents txtThursday As System.Windows.Forms.TextBox
    Friend WithEvents txtFriday As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturday As System.Windows.Forms.TextBox
    Friend WithEvents lblAIUArrow As TELLERA.Common.Controls.Label
    Friend WithEvents lblCharacterPositionDescription As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
    Friend WithEvents btnColor As TELLERA.Common.Controls.Button
    Friend WithEvents lblColor As TELLERA.Common.Controls.Label
    Friend WithEvents clrColor As System.Windows.Forms.ColorDialog
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents timTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents pnlSMTPAuthentication As System.Windows.Forms.Panel
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlGroupSearch As System.Windows.Forms.Panel
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnReset As TELLERA.Common.Controls.Button
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents txtHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents rdoPlainText As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoHTML As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblBody As TELLERA.Common.Controls.Label
    Friend WithEvents txtPlainText As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As TELLERA.Common.Controls.Label
    Friend WithEvents gboLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents pnlImage As System.Windows.Forms.Panel
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblImageFileName As TELLERA.Common.Controls.Label
    Friend WithEvents btnImageBrowse As TELLERA.Common.Controls.Button
    Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnImageClear As TELLERA.Common.Controls.Button
    Friend WithEvents txtSMTPUserName As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistryEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlImage = New System.Windows.Forms.Panel()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblImageFileName = New TELLERA.Common.Controls.Label()
        Me.btnImageBrowse = New TELLERA.Common.Controls.Button()
        Me.gboLegend = New System.Windows.Forms.GroupBox()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.pnlEmail = New System.Windows.Forms.Panel()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New TELLERA.Common.Controls.Label()
        Me.rdoPlainText = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoHTML = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.lblBody = New TELLERA.Common.Controls.Label()
        Me.txtPlainText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.pnlNumber = New System.Windows.Forms.Panel()
        Me.txtNumber = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlGroupSearch = New System.Windows.Forms.Panel()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlComboBox = New System.Windows.Forms.Panel()
        Me.pnlSMTPAuthentication = New System.Windows.Forms.Panel()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.txtSMTPUserName = New System.Windows.Forms.TextBox()
        Me.cboComboBox = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.timTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.btnColor = New TELLERA.Common.Controls.Button()
        Me.lblColor = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.pnlMemo = New System.Windows.Forms.Panel()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.lblDescription = New TELLERA.Common.Controls.Label()
        Me.tabAcademicImport = New System.Windows.Forms.TabPage()
        Me.pnlAIUPositional = New System.Windows.Forms.Panel()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.lblAIUArrow = New TELLERA.Common.Controls.Label()
        Me.lblCharacterPositionDescription = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.lblExample = New TELLERA.Common.Controls.Label()
        Me.pnlAIUSpecificText = New System.Windows.Forms.Panel()
        Me.txtSaturday = New System.Windows.Forms.TextBox()
        Me.txtFriday = New System.Windows.Forms.TextBox()
        Me.txtThursday = New System.Windows.Forms.TextBox()
        Me.txtWednesday = New System.Windows.Forms.TextBox()
        Me.txtTuesday = New System.Windows.Forms.TextBox()
        Me.txtMonday = New System.Windows.Forms.TextBox()
        Me.txtSunday = New System.Windows.Forms.TextBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboRepresentation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.clrColor = New System.Windows.Forms.ColorDialog()
        Me.opnImage = New System.Windows.Forms.OpenFileDialog()
        Me.btnImageClear = New TELLERA.Common.Controls.Button()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlImage.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.gboLegend.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.txtHTML.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        Me.pnlGroupSearch.SuspendLayout()
        Me.pnlComboBox.SuspendLayout()
        Me.pnlSMTPAuthentication.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.pnlColor.SuspendLayout()
        Me.pnlMemo.SuspendLayout()
        Me.tabAcademicImport.SuspendLayout()
        Me.pnlAIUPositional.SuspendLayout()
        Me.pnlAIUSpecificText.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabAcademicImport)
        Me.tabItem.Size = New System.Drawing.Size(668, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(601, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(518, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(446, 310)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlImage)
        Me.tabDescription.Controls.Add(Me.gboLegend)
        Me.tabDescription.Controls.Add(Me.pnlEmail)
        Me.tabDescription.Controls.Add(Me.pnlNumber)
        Me.tabDescription.Controls.Add(Me.pnlGroupSearch)
        Me.tabDescription.Controls.Add(Me.pnlComboBox)
        Me.tabDescription.Controls.Add(Me.pnlDate)
        Me.tabDescription.Controls.Add(Me.pnlText)
        Me.tabDescription.Controls.Add(Me.pnlColor)
        Me.tabDescription.Controls.Add(Me.pnlMemo)
        Me.tabDescription.Controls.Add(Me.lblDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(660, 268)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Description"
        '
        'pnlImage
        '
        Me.pnlImage.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlImage.Controls.Add(Me.picImage)
        Me.pnlImage.Controls.Add(Me.Panel1)
        Me.pnlImage.Location = New System.Drawing.Point(8, 28)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(548, 206)
        Me.pnlImage.TabIndex = 106
        Me.pnlImage.Visible = False
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImage.Location = New System.Drawing.Point(0, 28)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(548, 178)
        Me.picImage.TabIndex = 112
        Me.picImage.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblImageFileName)
        Me.Panel1.Controls.Add(Me.btnImageBrowse)
        Me.Panel1.Controls.Add(Me.btnImageClear)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(548, 28)
        Me.Panel1.TabIndex = 111
        '
        'lblImageFileName
        '
        Me.lblImageFileName.AutoEllipsis = True
        Me.lblImageFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblImageFileName.HighlightBorder = False
        Me.lblImageFileName.Location = New System.Drawing.Point(3, 3)
        Me.lblImageFileName.Name = "lblImageFileName"
        Me.lblImageFileName.Size = New System.Drawing.Size(392, 22)
        Me.lblImageFileName.TabIndex = 21
        Me.lblImageFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImageBrowse
        '
        Me.btnImageBrowse.AutoEllipsis = True
        Me.btnImageBrowse.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImageBrowse.Location = New System.Drawing.Point(395, 3)
        Me.btnImageBrowse.Name = "btnImageBrowse"
        Me.btnImageBrowse.Size = New System.Drawing.Size(75, 22)
        Me.btnImageBrowse.TabIndex = 22
        Me.btnImageBrowse.Text = "Browse..."
        Me.btnImageBrowse.UseVisualStyleBackColor = True
        '
        'gboLegend
        '
        Me.gboLegend.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.gboLegend.Controls.Add(Me.lblLegend)
        Me.gboLegend.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gboLegend.Location = New System.Drawing.Point(560, 82)
        Me.gboLegend.Name = "gboLegend"
        Me.gboLegend.Size = New System.Drawing.Size(97, 53)
        Me.gboLegend.TabIndex = 105
        Me.gboLegend.TabStop = False
        Me.gboLegend.Text = "Legend"
        Me.gboLegend.Visible = False
        '
        'lblLegend
        '
        Me.lblLegend.AutoEllipsis = True
        Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLegend.HighlightBorder = False
        Me.lblLegend.Location = New System.Drawing.Point(3, 16)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(91, 34)
        Me.lblLegend.TabIndex = 1
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlEmail.Controls.Add(Me.txtSubject)
        Me.pnlEmail.Controls.Add(Me.lblSubject)
        Me.pnlEmail.Controls.Add(Me.rdoPlainText)
        Me.pnlEmail.Controls.Add(Me.rdoHTML)
        Me.pnlEmail.Controls.Add(Me.lblBody)
        Me.pnlEmail.Controls.Add(Me.txtPlainText)
        Me.pnlEmail.Controls.Add(Me.txtHTML)
        Me.pnlEmail.Location = New System.Drawing.Point(8, 28)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(548, 206)
        Me.pnlEmail.TabIndex = 7
        Me.pnlEmail.Visible = False
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtSubject.Location = New System.Drawing.Point(68, 3)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(477, 20)
        Me.txtSubject.TabIndex = 4
        '
        'lblSubject
        '
        Me.lblSubject.AutoEllipsis = True
        Me.lblSubject.AutoSize = True
        Me.lblSubject.HighlightBorder = False
        Me.lblSubject.Location = New System.Drawing.Point(0, 6)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(46, 13)
        Me.lblSubject.TabIndex = 20
        Me.lblSubject.Text = "Subject:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoPlainText
        '
        Me.rdoPlainText.AutoSize = True
        Me.rdoPlainText.Location = New System.Drawing.Point(195, 33)
        Me.rdoPlainText.Name = "rdoPlainText"
        Me.rdoPlainText.Size = New System.Drawing.Size(55, 17)
        Me.rdoPlainText.TabIndex = 6
        Me.rdoPlainText.TabStop = True
        Me.rdoPlainText.Text = "HTML"
        Me.rdoPlainText.UseVisualStyleBackColor = True
        '
        'rdoHTML
        '
        Me.rdoHTML.AutoSize = True
        Me.rdoHTML.Checked = True
        Me.rdoHTML.Location = New System.Drawing.Point(68, 33)
        Me.rdoHTML.Name = "rdoHTML"
        Me.rdoHTML.Size = New System.Drawing.Size(58, 17)
        Me.rdoHTML.TabIndex = 5
        Me.rdoHTML.TabStop = True
        Me.rdoHTML.Text = "Design"
        Me.rdoHTML.UseVisualStyleBackColor = True
        '
        'lblBody
        '
        Me.lblBody.AutoEllipsis = True
        Me.lblBody.HighlightBorder = False
        Me.lblBody.Location = New System.Drawing.Point(0, 31)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(48, 20)
        Me.lblBody.TabIndex = 18
        Me.lblBody.Text = "Body:"
        Me.lblBody.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtPlainText.Location = New System.Drawing.Point(68, 54)
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtPlainText.Size = New System.Drawing.Size(480, 152)
        Me.txtPlainText.TabIndex = 7
        Me.txtPlainText.Visible = False
        '
        'txtHTML
        '
        Me.txtHTML.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtHTML.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtHTML.BackgroundImagePath = ""
        Me.txtHTML.BaseUrl = ""
        Me.txtHTML.BodyColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.txtHTML.BodyCSSClassName = Nothing
        Me.txtHTML.BodyHtml = ""
        Me.txtHTML.BodyStyle = "FONT-FAMILY: Arial"
        Me.txtHTML.Charset = "unicode"
        Me.txtHTML.DefaultFontFamily = "Arial"
        Me.txtHTML.DefaultForeColor = System.Drawing.Color.Black
        Me.txtHTML.DocumentCSSFilePath = ""
        Me.txtHTML.DocumentHtml = "<!DOCTYPE html>" & vbCrLf & "<html><head>" & vbCrLf & "<meta http-equiv=""Content-Type"" content=""text/html; charset=unicode"" />" & vbCrLf & "<style id=""page_style""></style>" & vbCrLf & vbCrLf & "</head>" & vbCrLf & "<body style=""font-family: Arial""></body></html>"
        Me.txtHTML.DocumentTitle = ""
        Me.txtHTML.EditorContextMenuStrip = Nothing
        Me.txtHTML.HeaderStyleContent = ""
        Me.txtHTML.HeaderStyleContentElementID = "page_style"
        Me.txtHTML.HorizontalScroll = Nothing
        Me.txtHTML.Location = New System.Drawing.Point(68, 56)
        Me.txtHTML.Name = "txtHTML"
        Me.txtHTML.Options.ConvertFileUrlsToLocalPaths = True
        Me.txtHTML.Options.CustomDOCTYPE = Nothing
        Me.txtHTML.Options.FooterTagNavigatorFont = Nothing
        Me.txtHTML.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.txtHTML.ScrollBarSetting = CType(5, SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility)
        Me.txtHTML.Size = New System.Drawing.Size(480, 150)
        Me.txtHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtHTML.TabIndex = 7
        '
        'WinFormHtmlEditor_Toolbar1
        '
        Me.txtHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtHTML.Toolbar1.Size = New System.Drawing.Size(480, 29)
        Me.txtHTML.Toolbar1.TabIndex = 0
        '
        'WinFormHtmlEditor_Toolbar2
        '
        Me.txtHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtHTML.Toolbar2.Size = New System.Drawing.Size(480, 29)
        Me.txtHTML.Toolbar2.TabIndex = 0
        Me.txtHTML.ToolbarContextMenuStrip = Nothing
        '
        'WinFormHtmlEditor_ToolbarFooter
        '
        Me.txtHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 125)
        Me.txtHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtHTML.ToolbarFooter.Size = New System.Drawing.Size(480, 25)
        Me.txtHTML.ToolbarFooter.TabIndex = 7
        Me.txtHTML.VerticalScroll = Nothing
        Me.txtHTML.z__ignore = False
        '
        'pnlNumber
        '
        Me.pnlNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlNumber.Controls.Add(Me.txtNumber)
        Me.pnlNumber.Location = New System.Drawing.Point(8, 28)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.Size = New System.Drawing.Size(345, 146)
        Me.pnlNumber.TabIndex = 2
        Me.pnlNumber.Visible = False
        '
        'txtNumber
        '
        Me.txtNumber.DecimalPlaces = 0
        Me.txtNumber.DefaultValue = 0.0R
        Me.txtNumber.Location = New System.Drawing.Point(0, 0)
        Me.txtNumber.MaximumValue = 999999.0R
        Me.txtNumber.MinimumValue = 0.0R
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Nullable = False
        Me.txtNumber.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
        Me.txtNumber.Size = New System.Drawing.Size(80, 20)
        Me.txtNumber.TabIndex = 0
        Me.txtNumber.Text = "0"
        Me.txtNumber.Value = 0.0R
        '
        'pnlGroupSearch
        '
        Me.pnlGroupSearch.Controls.Add(Me.btnReset)
        Me.pnlGroupSearch.Controls.Add(Me.lblGroup)
        Me.pnlGroupSearch.Controls.Add(Me.txtGroup)
        Me.pnlGroupSearch.Controls.Add(Me.btnGroupSearch)
        Me.pnlGroupSearch.Controls.Add(Me.cboGroup)
        Me.pnlGroupSearch.Location = New System.Drawing.Point(8, 28)
        Me.pnlGroupSearch.Name = "pnlGroupSearch"
        Me.pnlGroupSearch.Size = New System.Drawing.Size(445, 206)
        Me.pnlGroupSearch.TabIndex = 5
        Me.pnlGroupSearch.Visible = False
        '
        'btnReset
        '
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(342, 0)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(49, 22)
        Me.btnReset.TabIndex = 111
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        Me.btnReset.Visible = False
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(0, 1)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 110
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(112, 1)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 107
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(312, 1)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 109
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(112, 1)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 108
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'pnlComboBox
        '
        Me.pnlComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlComboBox.Controls.Add(Me.pnlSMTPAuthentication)
        Me.pnlComboBox.Controls.Add(Me.cboComboBox)
        Me.pnlComboBox.Location = New System.Drawing.Point(8, 28)
        Me.pnlComboBox.Name = "pnlComboBox"
        Me.pnlComboBox.Size = New System.Drawing.Size(345, 146)
        Me.pnlComboBox.TabIndex = 3
        Me.pnlComboBox.Visible = False
        '
        'pnlSMTPAuthentication
        '
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label15)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPPassword)
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label16)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPUserName)
        Me.pnlSMTPAuthentication.Enabled = False
        Me.pnlSMTPAuthentication.Location = New System.Drawing.Point(0, 32)
        Me.pnlSMTPAuthentication.Name = "pnlSMTPAuthentication"
        Me.pnlSMTPAuthentication.Size = New System.Drawing.Size(232, 48)
        Me.pnlSMTPAuthentication.TabIndex = 1
        Me.pnlSMTPAuthentication.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 20)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "User Name:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Location = New System.Drawing.Point(68, 24)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = "*"c
        Me.txtSMTPPassword.Size = New System.Drawing.Size(160, 20)
        Me.txtSMTPPassword.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(0, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 20)
        Me.Label16.TabIndex = 94
        Me.Label16.Text = "Password:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPUserName
        '
        Me.txtSMTPUserName.Location = New System.Drawing.Point(68, 0)
        Me.txtSMTPUserName.Name = "txtSMTPUserName"
        Me.txtSMTPUserName.Size = New System.Drawing.Size(160, 20)
        Me.txtSMTPUserName.TabIndex = 0
        '
        'cboComboBox
        '
        Me.cboComboBox.DisplayMember = "Description"
        Me.cboComboBox.InitialValueIsNothing = False
        Me.cboComboBox.Location = New System.Drawing.Point(0, 0)
        Me.cboComboBox.Name = "cboComboBox"
        Me.cboComboBox.PreventDropDown = False
        Me.cboComboBox.SelectNothingFlag = False
        Me.cboComboBox.Size = New System.Drawing.Size(228, 21)
        Me.cboComboBox.TabIndex = 0
        Me.cboComboBox.ValueMember = "ID"
        '
        'pnlDate
        '
        Me.pnlDate.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlDate.Controls.Add(Me.timTime)
        Me.pnlDate.Location = New System.Drawing.Point(8, 28)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(345, 146)
        Me.pnlDate.TabIndex = 4
        Me.pnlDate.Visible = False
        '
        'timTime
        '
        Me.timTime.BackColor = System.Drawing.SystemColors.Control
        Me.timTime.DefaultTime = New Date(CType(0, Long))
        Me.timTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timTime.Location = New System.Drawing.Point(0, 0)
        Me.timTime.LockTimeSelection = False
        Me.timTime.Name = "timTime"
        Me.timTime.Size = New System.Drawing.Size(128, 20)
        Me.timTime.TabIndex = 0
        Me.timTime.TimeFormat = "h:mm tt"
        Me.timTime.TimeInterval = Constants.IntervalMinutes.Thirty
        Me.timTime.TimeSelected = New Date(CType(0, Long))
        '
        'pnlText
        '
        Me.pnlText.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlText.Controls.Add(Me.txtText)
        Me.pnlText.Location = New System.Drawing.Point(8, 28)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(345, 146)
        Me.pnlText.TabIndex = 1
        Me.pnlText.Visible = False
        '
        'txtText
        '
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtText.Location = New System.Drawing.Point(0, 0)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(345, 20)
        Me.txtText.TabIndex = 0
        '
        'pnlColor
        '
        Me.pnlColor.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlColor.Controls.Add(Me.btnColor)
        Me.pnlColor.Controls.Add(Me.lblColor)
        Me.pnlColor.Controls.Add(Me.Label13)
        Me.pnlColor.Location = New System.Drawing.Point(8, 28)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(345, 146)
        Me.pnlColor.TabIndex = 6
        Me.pnlColor.Visible = False
        '
        'btnColor
        '
        Me.btnColor.AutoEllipsis = True
        Me.btnColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColor.Location = New System.Drawing.Point(128, 16)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(24, 23)
        Me.btnColor.TabIndex = 5
        Me.btnColor.Text = "..."
        '
        'lblColor
        '
        Me.lblColor.AutoEllipsis = True
        Me.lblColor.BackColor = System.Drawing.Color.Black
        Me.lblColor.HighlightBorder = False
        Me.lblColor.Location = New System.Drawing.Point(16, 16)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(100, 20)
        Me.lblColor.TabIndex = 4
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 40)
        Me.Label13.TabIndex = 6
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMemo
        '
        Me.pnlMemo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlMemo.Controls.Add(Me.txtMemo)
        Me.pnlMemo.Location = New System.Drawing.Point(8, 28)
        Me.pnlMemo.Name = "pnlMemo"
        Me.pnlMemo.Size = New System.Drawing.Size(345, 146)
        Me.pnlMemo.TabIndex = 5
        Me.pnlMemo.Visible = False
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMemo.Location = New System.Drawing.Point(0, 0)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMemo.Size = New System.Drawing.Size(345, 146)
        Me.txtMemo.TabIndex = 0
        '
        'lblDescription
        '
        Me.lblDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.AutoSize = True
        Me.lblDescription.HighlightBorder = False
        Me.lblDescription.Location = New System.Drawing.Point(8, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabAcademicImport
        '
        Me.tabAcademicImport.Controls.Add(Me.pnlAIUPositional)
        Me.tabAcademicImport.Controls.Add(Me.pnlAIUSpecificText)
        Me.tabAcademicImport.Controls.Add(Me.Label2)
        Me.tabAcademicImport.Controls.Add(Me.cboRepresentation)
        Me.tabAcademicImport.Controls.Add(Me.Label1)
        Me.tabAcademicImport.Location = New System.Drawing.Point(4, 22)
        Me.tabAcademicImport.Name = "tabAcademicImport"
        Me.tabAcademicImport.Size = New System.Drawing.Size(660, 268)
        Me.tabAcademicImport.TabIndex = 1
        Me.tabAcademicImport.Text = "Academic Import"
        '
        'pnlAIUPositional
        '
        Me.pnlAIUPositional.Controls.Add(Me.Label11)
        Me.pnlAIUPositional.Controls.Add(Me.lblAIUArrow)
        Me.pnlAIUPositional.Controls.Add(Me.lblCharacterPositionDescription)
        Me.pnlAIUPositional.Controls.Add(Me.Label3)
        Me.pnlAIUPositional.Controls.Add(Me.lblExample)
        Me.pnlAIUPositional.Location = New System.Drawing.Point(4, 60)
        Me.pnlAIUPositional.Name = "pnlAIUPositional"
        Me.pnlAIUPositional.Size = New System.Drawing.Size(353, 36)
        Me.pnlAIUPositional.TabIndex = 5
        Me.pnlAIUPositional.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(52, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 2)
        Me.Label11.TabIndex = 7
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAIUArrow
        '
        Me.lblAIUArrow.AutoEllipsis = True
        Me.lblAIUArrow.Font = New System.Drawing.Font("Marlett", 8.0!)
        Me.lblAIUArrow.HighlightBorder = False
        Me.lblAIUArrow.Location = New System.Drawing.Point(48, 16)
        Me.lblAIUArrow.Name = "lblAIUArrow"
        Me.lblAIUArrow.Size = New System.Drawing.Size(16, 16)
        Me.lblAIUArrow.TabIndex = 6
        Me.lblAIUArrow.Text = "5"
        Me.lblAIUArrow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCharacterPositionDescription
        '
        Me.lblCharacterPositionDescription.AutoEllipsis = True
        Me.lblCharacterPositionDescription.HighlightBorder = False
        Me.lblCharacterPositionDescription.Location = New System.Drawing.Point(64, 16)
        Me.lblCharacterPositionDescription.Name = "lblCharacterPositionDescription"
        Me.lblCharacterPositionDescription.Size = New System.Drawing.Size(264, 16)
        Me.lblCharacterPositionDescription.TabIndex = 5
        Me.lblCharacterPositionDescription.Text = "Any character in this position represents Sunday"
        Me.lblCharacterPositionDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "example:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExample
        '
        Me.lblExample.AutoEllipsis = True
        Me.lblExample.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblExample.HighlightBorder = False
        Me.lblExample.Location = New System.Drawing.Point(52, 0)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(108, 16)
        Me.lblExample.TabIndex = 4
        Me.lblExample.Text = "SMTWTFS"
        Me.lblExample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAIUSpecificText
        '
        Me.pnlAIUSpecificText.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.pnlAIUSpecificText.Controls.Add(Me.txtSaturday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtFriday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtThursday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtWednesday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtTuesday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtMonday)
        Me.pnlAIUSpecificText.Controls.Add(Me.txtSunday)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label10)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label9)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label8)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label7)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label6)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label5)
        Me.pnlAIUSpecificText.Controls.Add(Me.Label4)
        Me.pnlAIUSpecificText.Location = New System.Drawing.Point(4, 60)
        Me.pnlAIUSpecificText.Name = "pnlAIUSpecificText"
        Me.pnlAIUSpecificText.Size = New System.Drawing.Size(353, 295)
        Me.pnlAIUSpecificText.TabIndex = 6
        Me.pnlAIUSpecificText.Visible = False
        '
        'txtSaturday
        '
        Me.txtSaturday.Location = New System.Drawing.Point(84, 142)
        Me.txtSaturday.MaxLength = 3
        Me.txtSaturday.Name = "txtSaturday"
        Me.txtSaturday.Size = New System.Drawing.Size(64, 20)
        Me.txtSaturday.TabIndex = 13
        Me.txtSaturday.Text = "Sa"
        '
        'txtFriday
        '
        Me.txtFriday.Location = New System.Drawing.Point(84, 119)
        Me.txtFriday.MaxLength = 3
        Me.txtFriday.Name = "txtFriday"
        Me.txtFriday.Size = New System.Drawing.Size(64, 20)
        Me.txtFriday.TabIndex = 12
        Me.txtFriday.Text = "F"
        '
        'txtThursday
        '
        Me.txtThursday.Location = New System.Drawing.Point(84, 96)
        Me.txtThursday.MaxLength = 3
        Me.txtThursday.Name = "txtThursday"
        Me.txtThursday.Size = New System.Drawing.Size(64, 20)
        Me.txtThursday.TabIndex = 11
        Me.txtThursday.Text = "Th"
        '
        'txtWednesday
        '
        Me.txtWednesday.Location = New System.Drawing.Point(84, 73)
        Me.txtWednesday.MaxLength = 3
        Me.txtWednesday.Name = "txtWednesday"
        Me.txtWednesday.Size = New System.Drawing.Size(64, 20)
        Me.txtWednesday.TabIndex = 10
        Me.txtWednesday.Text = "W"
        '
        'txtTuesday
        '
        Me.txtTuesday.Location = New System.Drawing.Point(84, 50)
        Me.txtTuesday.MaxLength = 3
        Me.txtTuesday.Name = "txtTuesday"
        Me.txtTuesday.Size = New System.Drawing.Size(64, 20)
        Me.txtTuesday.TabIndex = 9
        Me.txtTuesday.Text = "T"
        '
        'txtMonday
        '
        Me.txtMonday.Location = New System.Drawing.Point(84, 27)
        Me.txtMonday.MaxLength = 3
        Me.txtMonday.Name = "txtMonday"
        Me.txtMonday.Size = New System.Drawing.Size(64, 20)
        Me.txtMonday.TabIndex = 8
        Me.txtMonday.Text = "M"
        '
        'txtSunday
        '
        Me.txtSunday.Location = New System.Drawing.Point(84, 4)
        Me.txtSunday.MaxLength = 3
        Me.txtSunday.Name = "txtSunday"
        Me.txtSunday.Size = New System.Drawing.Size(64, 20)
        Me.txtSunday.TabIndex = 7
        Me.txtSunday.Text = "Su"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Saturday ="
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(4, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Friday ="
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Thursday ="
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Wednesday ="
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Tuesday ="
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Monday ="
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Sunday ="
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Day Representation:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRepresentation
        '
        Me.cboRepresentation.DisplayMember = "Description"
        Me.cboRepresentation.InitialValueIsNothing = False
        Me.cboRepresentation.Location = New System.Drawing.Point(124, 32)
        Me.cboRepresentation.Name = "cboRepresentation"
        Me.cboRepresentation.PreventDropDown = False
        Me.cboRepresentation.SelectNothingFlag = False
        Me.cboRepresentation.Size = New System.Drawing.Size(168, 21)
        Me.cboRepresentation.TabIndex = 1
        Me.cboRepresentation.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Academic Import Days Of The Week"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnImage
        '
        Me.opnImage.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*"
        Me.opnImage.FilterIndex = 6
        Me.opnImage.RestoreDirectory = True
        Me.opnImage.Title = "Find Image"
        '
        'btnImageClear
        '
        Me.btnImageClear.AutoEllipsis = True
        Me.btnImageClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImageClear.Location = New System.Drawing.Point(470, 3)
        Me.btnImageClear.Name = "btnImageClear"
        Me.btnImageClear.Size = New System.Drawing.Size(75, 22)
        Me.btnImageClear.TabIndex = 23
        Me.btnImageClear.Text = "Clear"
        Me.btnImageClear.UseVisualStyleBackColor = True
        '
        'frmRegistryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(684, 336)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(700, 375)
        Me.Name = "frmRegistryEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Parameter"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlImage.ResumeLayout(False)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.gboLegend.ResumeLayout(False)
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.txtHTML.ResumeLayout(False)
        Me.txtHTML.PerformLayout()
        Me.pnlNumber.ResumeLayout(False)
        Me.pnlNumber.PerformLayout()
        Me.pnlGroupSearch.ResumeLayout(False)
        Me.pnlGroupSearch.PerformLayout()
        Me.pnlComboBox.ResumeLayout(False)
        Me.pnlSMTPAuthentication.ResumeLayout(False)
        Me.pnlSMTPAuthentication.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.pnlColor.ResumeLayout(False)
        Me.pnlMemo.ResumeLayout(False)
        Me.pnlMemo.PerformLayout()
        Me.tabAcademicImport.ResumeLayout(False)
        Me.pnlAIUPositional.ResumeLayout(False)
        Me.pnlAIUSpecificText.ResumeLayout(False)
        Me.pnlAIUSpecificText.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
